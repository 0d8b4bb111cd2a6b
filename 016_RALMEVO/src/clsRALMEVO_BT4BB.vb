' Runs each CSV line through a fixed chain in runProc. setV3Cls or setV4Cls copies the fields into
' one reused log object, and chkCSV tests them as text. setData matches them to the database and
' builds the parent object and child pairs, then exeSQL rewrites the rows in its own transaction.
' setSqlParam_MTT_IMP_LOG then inserts the log object for every line, whether it passed or failed.
' Each stage runs only when the one before it succeeded, with ERR_FLG on the log object as the
' single signal between them, and the shared objects and arrChild are cleared at the start of each
' pass.
Imports TELREMEX
Imports BRIVIVEL
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Delivery import for one CSV file. Each record is mapped by its field count and checked as
''' text. It is then matched against the mother's patient row and department history, after
''' which its LORRIRIA_CB, LORRIRIA_CB_CHILD and LORRIRIA_CB_SB rows are replaced. The outcome of every record
''' goes to MTT_IMP_LOG_CB.
''' </summary>
Public Class clsRALMEVO_BT4BB
    Inherits clsRALMEVO_BT4

#Region "定数"
    ''' <summary>
    ''' The members are field counts. A line of 123 fields is mapped by setV3Cls, which reads the
    ''' first 119 of them, and a line of 125 fields goes to setV4Cls, which reads the first 122. Any
    ''' other count is logged as an error before any check runs. Supporting another layout therefore
    ''' means a new member here, a new Case in runProc and a new mapping method, and all three must
    ''' agree on the count.
    ''' </summary>
    Private Enum ENUM_CSV_CNT
        ''' <summary>
        ''' Fields 120 to 123 of a V3 line are parsed but never copied, so their content affects
        ''' neither the import nor the log row written for the line.
        ''' </summary>
        V3 = 123
        ''' <summary>
        ''' A V4 line carries three fields after the 122nd. setV4Cls cleans them along with the rest
        ''' but copies none of them, so they are neither checked nor logged.
        ''' </summary>
        V4 = 125
    End Enum
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="cliRALMEVO010F010"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileName As String)
        ' This class declares no fields of its own. The form reference and the file name go to the
        ' base constructor, and cliRALMEVO010F010, csvFileName, cliClsMsg and CST_MOD_CNT, which
        ' the methods here use, are not declared in this class.
        MyBase.New(cliRALMEVO010F010, csvFileName)

    End Sub
#End Region

#Region "分娩連携"
    ''' <summary>
    ''' 分娩連携処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Function runProc() As clsThread
        ' Returns a clsThread with the normal, error and processed counts. A problem with one
        ' record never ends the loop: it is written to MTT_IMP_LOG_CB and counted. Only an
        ' exception that is not a MalformedLineException leaves the method, including one rethrown
        ' from setData or exeSQL. When that happens, the Using blocks still dispose the parser,
        ' the CSV reader, the helper objects and the database object.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                     "RALMEVO", _
                     Me.GetType.Name, _
                     System.Reflection.MethodBase.GetCurrentMethod.Name, _
                     "システム連携", _
                     "分娩連携", _
                     "【分娩】連携処理 Start")


        ' Holds one two-element Object array per child slot filled by setData, child object first
        ' and stillbirth object (or Nothing) second. exeSQL reads the pairs back by that position.
        ' The list is created once and emptied for every line, so pairs from an earlier record are
        ' never inserted under a later record's key.
        Dim arrChild As ArrayList = Nothing                             ' 分娩子と分娩子流死産情報用ArrayList
        ' The total is taken from the form's label text rather than counted from the file, so the
        ' label must hold a number before runProc starts. CInt of blank or non-numeric text throws
        ' before any line is read, and the outer Catch rethrows that exception to the caller.
        Dim allCsvCnt As Long = 0                                       ' 処理CSV件数
        ' Bound to the form's CntSet and handed to BeginInvoke, so each progress update is queued
        ' to the form's thread while this loop keeps reading lines.
        Dim processDelegate As RALMEVO010F010.CntSet_Delegate               ' プログレス
        ' Each line ends up in exactly one of the two counters, chosen only by its final ERR_FLG.
        ' As long as no exception interrupts the run, normalCount plus errCount equals
        ' allProcCount after every pass.
        Dim normalCount As Long = 0                                     ' 正常件数
        Dim errCount As Long = 0                                        ' 異常件数
        ' Counts every line the loop reads, starting at 1 and including lines the parser could not
        ' split. It becomes the log row's SERIAL_NO and sets the pace of the progress updates.
        Dim allProcCount As Integer = 0                                 ' 処理件数

        ' Reassigned by each ReadFields call. If ReadFields throws, the variable still holds the
        ' previous line's array, but nothing after the Catch reads it, so a stale array never
        ' reaches a mapping method.
        Dim oneCsvData() As String

        ' The outer Catch only rethrows. What this Try adds is the Finally, which empties arrChild
        ' and drops the local references whether the loop ends normally or through an exception.
        Try

            arrChild = New ArrayList()

            ' CSVの件数を取得
            allCsvCnt = CInt(cliRALMEVO010F010.lbl079RALMEVO010F010.Text)
            ' The progress step is worked out once from the total, before the loop, so the form is
            ' refreshed every CST_MOD_CNT lines instead of after every line.
            CST_MOD_CNT = getModCount(allCsvCnt)

            ' プログレス表示用デリゲート
            processDelegate = New RALMEVO010F010.CntSet_Delegate(AddressOf cliRALMEVO010F010.CntSet)

            ' 処理結果を返すオブジェクト
            Dim obj As clsThread = New clsThread()


            ' DBクラスインスタンス作成
            Using db As New clsDB(clsSysMst.ctlConfigData, False)

                ' 分娩情報更新用クラスインスタンス作成
                Using clsRALMEVO_LORRIRIA_CB As New clsRALMEVO_LORRIRIA_CB

                    ' 分娩連携ログテーブル(MTT_IMP_LOG_CB)更新用クラスインスタンス作成
                    Using clsRALMEVO_MTT_IMP_LOG_CB As New clsRALMEVO_MTT_IMP_LOG_CB()

                        ' CSV取り込みクラス
                        Using cliCSV As New clsCSV(csvFileName)
                            ' getCSV supplies the parser for csvFileName. Delimiter and quoting
                            ' rules therefore belong to clsCSV, and both objects are disposed when
                            ' the loop ends or an exception escapes it.
                            Using cliParser As TextFieldParser = cliCSV.getCSV()

                                ' The loop has no other exit than end of data or an exception.
                                ' Each pass handles exactly one parsed record and writes exactly
                                ' one log row, unless an exception ends the run first.
                                Do Until cliParser.EndOfData = True

                                    ' Incremented before the read, so a line that fails to parse
                                    ' still takes a serial number. The SERIAL_NO values in
                                    ' MTT_IMP_LOG_CB therefore follow the order of reads without
                                    ' gaps.
                                    allProcCount = allProcCount + 1

                                    ' 共通クラスの初期化処理
                                    clsRALMEVO_MTT_IMP_LOG_CB.clear()
                                    ' Both shared objects are cleared before the read, so no
                                    ' field, error flag, key or age from the previous line can
                                    ' carry over. setV3Cls and setV4Cls clear the log object once
                                    ' more before they copy into it.
                                    clsRALMEVO_LORRIRIA_CB.clear()

                                    ' Emptying the list drops the previous record's pairs. exeSQL
                                    ' inserts every pair it finds, so leaving them in place would
                                    ' insert the old children again under the new record's key.
                                    arrChild.Clear()


                                    ' データ(１行)読込
                                    Try

                                        ' ReadFields returns the fields of one record or raises
                                        ' MalformedLineException when the text cannot be split
                                        ' under the parser's rules. Only that exception is turned
                                        ' into a log entry here; any other exception propagates
                                        ' and stops the whole run.
                                        oneCsvData = cliParser.ReadFields

                                        ' 項目数にて変換を行うクラスを変える
                                        Select Case oneCsvData.Length
                                            ' A line of 123 fields uses the V3 mapping. That
                                            ' layout has no stature columns, and its values are
                                            ' copied without the NUL and trailing-space cleanup
                                            ' that V4 gets.
                                            Case ENUM_CSV_CNT.V3
                                                ' CsvデータをV3レイアウト変換
                                                setV3Cls(oneCsvData, clsRALMEVO_MTT_IMP_LOG_CB)

                                            ' A line of 125 fields uses the V4 mapping, which
                                            ' carries a stature per child and trims trailing
                                            ' padding from every field before copying.
                                            Case ENUM_CSV_CNT.V4
                                                ' CsvデータをV4レイアウト変換
                                                setV4Cls(oneCsvData, clsRALMEVO_MTT_IMP_LOG_CB)

                                            ' Any other count, for example 124 or 122 fields,
                                            ' skips both mappings, so no field reaches the log
                                            ' object and chkCSV never runs. Only the error fields
                                            ' and the serial number set afterwards describe such a
                                            ' line in MTT_IMP_LOG_CB.
                                            Case Else
                                                ' データの項目数が不正

                                                ' ログオブジェクトにエラー情報
                                                clsRALMEVO_MTT_IMP_LOG_CB.ERR_FLG = cstERR_FLG_ERR
                                                ' The code is stored on the log object and then used
                                                ' as the key for building MESSAGE. The same three
                                                ' assignments (flag, code, message) appear at every
                                                ' rejection point in this class, and runProc relies
                                                ' on the flag alone.
                                                clsRALMEVO_MTT_IMP_LOG_CB.ERR_CD = "E0026"
                                                clsRALMEVO_MTT_IMP_LOG_CB.MESSAGE = cliClsMsg.getMessage(clsRALMEVO_MTT_IMP_LOG_CB.ERR_CD)

                                        End Select

                                    Catch ex As MalformedLineException

                                        ' データの形式が不正

                                        ' ログオブジェクトにエラー情報
                                        clsRALMEVO_MTT_IMP_LOG_CB.ERR_FLG = cstERR_FLG_ERR
                                        ' A line the parser cannot split gets E0035, with the
                                        ' data-format wording as the message argument. Like the
                                        ' field-count error it carries no copied fields, and the
                                        ' loop goes on to its next end-of-data test.
                                        clsRALMEVO_MTT_IMP_LOG_CB.ERR_CD = "E0035"
                                        clsRALMEVO_MTT_IMP_LOG_CB.MESSAGE = cliClsMsg.getMessage(clsRALMEVO_MTT_IMP_LOG_CB.ERR_CD, {"データの形式"})

                                    End Try


                                    ' ログオブジェクトに連番を設定
                                    clsRALMEVO_MTT_IMP_LOG_CB.SERIAL_NO = allProcCount.ToString()

                                    ' チェックでエラーが起きていない場合、次のチェック処理を実行
                                    If clsRALMEVO_MTT_IMP_LOG_CB.ERR_FLG = cstERR_FLG_ERR Then

                                        ' 分娩連携ログテーブル(MTT_IMP_LOG_CB)へ格納で処理を終了

                                    Else
                                        ' CSV項目チェック
                                        If chkCSV(clsRALMEVO_MTT_IMP_LOG_CB) Then

                                            ' DB内データと整合性チェック + 更新用領域にセット
                                            If setData(db, clsRALMEVO_MTT_IMP_LOG_CB, clsRALMEVO_LORRIRIA_CB, arrChild) Then

                                                ' 分娩登録/更新処理
                                                If Not exeSQL(db, clsRALMEVO_MTT_IMP_LOG_CB, clsRALMEVO_LORRIRIA_CB, arrChild) = Enum_ExeReturnFlg.eExecute Then
                                                    ' Both eSqlError and eError reach this assignment.
                                                    ' By now exeSQL has rolled back and reported through
                                                    ' ErrorProc, and setting ERR_FLG here is what makes
                                                    ' the record count as an error rather than as
                                                    ' normal.
                                                    clsRALMEVO_MTT_IMP_LOG_CB.ERR_FLG = cstERR_FLG_ERR
                                                End If

                                            End If

                                        End If

                                    End If

                                    ' 処理結果のカウント
                                    If clsRALMEVO_MTT_IMP_LOG_CB.ERR_FLG = cstERR_FLG_CORRECT Then
                                        ' ERR_FLG is the only test here, so every stage that
                                        ' rejects a record must have set it to cstERR_FLG_ERR. A
                                        ' stage that returned False without setting it would have
                                        ' its record counted as normal even though nothing was
                                        ' written.
                                        normalCount = normalCount + 1
                                    Else
                                        ' Error lines also get MODULE_CD set to the form's type
                                        ' name. Successful lines keep the value left by clear(),
                                        ' so MODULE_CD in the log table marks the failed rows.
                                        errCount = errCount + 1
                                        clsRALMEVO_MTT_IMP_LOG_CB.MODULE_CD = GetType(RALMEVO010F010).Name
                                    End If

                                    ' 分娩連携ログテーブル(MTT_IMP_LOG_CB)へ登録
                                    setSqlParam_MTT_IMP_LOG(db, clsRALMEVO_MTT_IMP_LOG_CB)

                                    ' 処理件数毎にプログレス表示
                                    If allProcCount Mod CST_MOD_CNT = 0 OrElse allProcCount = allCsvCnt Then
                                        cliRALMEVO010F010.BeginInvoke(processDelegate, RALMEVO010F010.Enum_RENKEI_SYORI.eCB, False, allCsvCnt, normalCount, errCount, allProcCount)
                                    End If

                                Loop

                                ' The summary reports allCsvCnt, the label total, as the read
                                ' count rather than allProcCount. The two differ when the label
                                ' and the file disagree, and the returned ProcessCount shows the
                                ' real number.
                                clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                                             "RALMEVO", _
                                             Me.GetType.Name, _
                                             System.Reflection.MethodBase.GetCurrentMethod.Name, _
                                             "ｼｽﾃﾑ管理", _
                                             "ｼｽﾃﾑ連携", _
                                             String.Format("分娩，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2})", allCsvCnt, normalCount, errCount))

                                ' The counters are copied as they stand after the last line.
                                ' ProcessCount is the number of lines actually read, which need
                                ' not equal the label total used for progress.
                                obj.NormalCount = normalCount
                                obj.ErrorCount = errCount
                                obj.ProcessCount = allProcCount

                            End Using
                        End Using

                    End Using
                End Using
            End Using


            ' Returned only after every Using block has closed, so the caller gets the counts of a
            ' run whose parser and database object have already been disposed.
            Return obj

        Catch ex As Exception

            ' Rethrown unchanged, so the caller sees the original exception. The counts of the
            ' lines already processed are not returned on this path, although their log rows have
            ' already been inserted.
            Throw

        Finally
            ' arrChild is Nothing here only if the failure came before it was created. The test
            ' keeps the Finally from raising a second exception that would hide the first.
            If Not arrChild Is Nothing Then
                arrChild.Clear()
            End If
            arrChild = Nothing

            oneCsvData = Nothing
            processDelegate = Nothing

        End Try

    End Function

    ''' <summary>
    ''' データ設定メソッド
    ''' </summary>
    ''' <param name="pDb">データベースクラスInstance</param>
    ''' <param name="cliOneCsvData">1行分のCSVデータを格納するインスタンス</param>
    ''' <param name="cliLORRIRIA_CB">分娩情報テーブルのパラメータを格納するインスタンス</param>
    ''' <param name="arrChild">分娩子情報・分娩流産情報用ArrayList</param>
    ''' <returns>True：正常終了 , False：失敗</returns>
    ''' <remarks></remarks>
    Private Function setData( _
                                ByVal pDb As clsDB, _
                                ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_CB, _
                                ByVal cliLORRIRIA_CB As clsRALMEVO_LORRIRIA_CB, _
                                ByVal arrChild As ArrayList _
                               ) As Boolean

        ' This is the second validation stage, run only after chkCSV has passed. It checks the
        ' record against the mother's patient row and her department history, then fills
        ' cliLORRIRIA_CB and arrChild for exeSQL. On the first failed check it sets ERR_FLG, ERR_CD
        ' and MESSAGE and returns False. It only reads from the database and never writes.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                     "RALMEVO", _
                     Me.GetType.Name, _
                     System.Reflection.MethodBase.GetCurrentMethod.Name, _
                     "システム連携", _
                     "分娩連携", _
                     "【分娩】DB内データと整合性チェック + 更新用領域にセット Start")

        ' 生年月日を格納する変数の宣言
        Dim dateBirt As String = String.Empty

        ' The whole body runs inside a With on pDb, so every leading-dot call below goes to the
        ' same database object that exeSQL and the log insert use later in the same pass.
        Try
            ' CSV連携の項目チェックは、CSV項目名を表示するように修正(2014/12/09) Start ------------------------------------------------------------
            Dim wkChild As clsRALMEVO_LORRIRIA_CB_CHILD                              ' 分娩子情報
            ' The two work variables are declared once and reused for the three slots. Each slot
            ' adds its pair to arrChild before the variables are reassigned, so the list keeps
            ' separate objects.
            Dim wkSb As clsRALMEVO_LORRIRIA_CB_SB                                    ' 分娩子流死産情報

            ' 生年月日をデータベースより取得
            With pDb

                ' Only GENDER_CD and BIRTH_DT of this row are used, and only the first returned
                ' row is examined. The lookup uses the patient number alone, with no check on
                ' department or stay.
                .setSQLDa(" SELECT " + _
                        " PATIENT_NO" + _
                        ",PATIENT_NM" + _
                        ",PATIENT_KNM" + _
                        ",PREVIOUS1_NM" + _
                        ",PREVIOUS1_KNM" + _
                        ",PREVIOUS2_NM" + _
                        ",PREVIOUS2_KNM" + _
                        ",GENDER_CD" + _
                        ",BIRTH_DT" + _
                        ",BLOODTYPE_CD" + _
                        ",RH_CD" + _
                        ",BLOOD_TRAN_CHK" + _
                        ",RELATION_PATIENT_NO" + _
                        ",SMOKING_CHK" + _
                        ",SMOKING_START_AGE" + _
                        ",SMOKING_END_AGE" + _
                        ",SMOKING_COUNT" + _
                        ",SMOKING_AGE" + _
                        ",DRINKING_CHK" + _
                        ",PREGNANCY_CHK" + _
                        ",PREGNANCY_COUNT" + _
                        ",CB_CHK" + _
                        ",CB_COUNT" + _
                        ",MENARCHE_AGE" + _
                        ",MENOPAUSE_AGE" + _
                        ",REMARKS" + _
                        ",FIRSTHSPVST_DT" + _
                        ",LASTHSPVST_DT" + _
                        ",LASTDEPT_CD" + _
                        ",LASTLEFTHSP_DT" + _
                        ",NATIONALITY_CD" + _
                        ",DOMICILE_ADDRESS_CD" + _
                        ",DOMICILE_ADDRESS" + _
                        ",CONTACT_PATIENT_NM" + _
                        ",CONTACT_RELATION" + _
                        ",CONTACT_ZIP_CD" + _
                        ",CONTACT_TELNUMBER" + _
                        ",CONTACT_ADDRESS" + _
                        ",NEW_REG_DT" + _
                        ",DATA_CAPTURE_DT" + _
                        ",LASTUPDUSER_CD" + _
                        ",LASTUPD_DT" + _
                        " FROM " + _
                        " QUAVOTEC_BASICINFO " + _
                        " WHERE " + _
                        "     PATIENT_NO      = @PATIENT_NO", False)

                ' The Da variants of setSQL, setParam and setVal serve this read and the stay-date
                ' reads in chkStartDate. The writes in exeSQL use the plain variants on the same
                ' clsDB.
                .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                ' The CSV patient number is bound exactly as read, after chkCsvPATIENT_NO accepted
                ' it. The same text later becomes part of every key written for the record.
                .setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)

                Using dt As New DataTable

                    ' The query result is consumed inside the Using block. Only dateBirt is copied
                    ' out as text, so nothing refers to the table after it is disposed.
                    .execQueryDa(dt)

                    ' When no QUAVOTEC_BASICINFO row matches, both the gender check and the
                    ' birth-date check are skipped and dateBirt stays empty. The record is not
                    ' rejected at this point for a missing patient row; it goes on to the
                    ' department-history lookup.
                    If dt.Rows.Count > 0 Then

                        ' 生年月日を取得（ｸﾘｱ成功なら以後の処理に続く）
                        ' 生年月日CHK(2015/02/13)
                        If Not dt.Rows(0)("GENDER_CD").ToString() = CStr(clsConst.Enum_Gender.Woman) Then

                            ' 性別が女性でない場合はエラー
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            ' The record is rejected when the stored gender differs from the woman
                            ' code. That includes a row whose GENDER_CD is null, because ToString
                            ' of DBNull gives an empty string.
                            cliOneCsvData.ERR_CD = "E0003"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"「男性」の", "分娩情報が追加", Nothing})

                            ' Nothing in the database has been touched yet, and no key has been
                            ' set on cliLORRIRIA_CB. An early return therefore leaves every
                            ' LORRIRIA table as it was, and exeSQL is not called for this line.
                            Return False
                        End If

                        ' A null BIRTH_DT gives an empty string here. That disables the birth-date
                        ' comparison and leaves the age calculation with an empty birth date.
                        dateBirt = dt.Rows(0)("BIRTH_DT").ToString()

                    End If

                End Using

                ' IsDate guards the Date.Parse call below. An empty or unreadable birth date skips
                ' the comparison instead of raising an exception that would stop the run.
                If String.IsNullOrEmpty(dateBirt) OrElse Not IsDate(dateBirt) Then

                    ' 生年月日が無い場合はチェックしない

                Else

                    ' 分娩日付が誕生日付より前になっていればERRとする
                    If Not String.IsNullOrEmpty(cliOneCsvData.CB_DT) AndAlso Date.Parse(dateBirt) > Date.Parse(cliOneCsvData.CB_DT) Then

                        ' 生年月日より過去の日付のため異常とする
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        ' Example: a birth date of 1990-05-10 and a CB_DT of 1989-12-01 give a
                        ' birth date later than the delivery date, so the record is rejected with
                        ' E0031. Equal dates pass, because the test is strictly greater than.
                        cliOneCsvData.ERR_CD = "E0031"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"分娩日", "生年月日より過去の日付", Nothing})

                        ' CB_DT is required and has passed chkCsvDate by this point, so the
                        ' empty-string guard in the condition only matters if this method is ever
                        ' called without chkCSV first.
                        Return False

                    End If

                End If


                ' getSqlParam_LORRIRIA_CH is given the patient number, department code and
                ' admission date from the CSV. Only its first row is used, so when several rows
                ' come back, the first in their returned order decides both the status check and
                ' the key.
                Using dt As DataTable = getSqlParam_LORRIRIA_CH(pDb, cliOneCsvData.PATIENT_NO, cliOneCsvData.DEPT_CD, cliOneCsvData.HSP_DT, Nothing)

                    ' 科歴情報の存在チェック
                    If dt.Rows.Count = 0 Then
                        ' 対象の科歴情報が無いため、連携処理ｴﾗｰ

                        ' ログオブジェクトにエラー情報
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        ' Without a history row there is no HSP_HISTORY_NO or CH_NO to write
                        ' under, so the record stops here with E0015 before any parent field is
                        ' filled.
                        cliOneCsvData.ERR_CD = "E0015"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"対象の科歴情報", Nothing})

                        Return False

                    End If

                    ' 科歴情報の登録状況チェック
                    If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.regStatusImpNonUpd_ALL, dt.Rows(0)("REG_STATUS_CD").ToString()) Then

                        ' ログオブジェクトにエラー情報
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        ' REG_STATUS_CD of the first history row is tested against the code set
                        ' regStatusImpNonUpd_ALL held by the form. A status in that set blocks the
                        ' import before anything is written. E0003 is also used by the gender
                        ' check; the two cases differ only in their message arguments.
                        cliOneCsvData.ERR_CD = "E0003"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"登録状況が「完成」の", "更新", Nothing})

                        Return False
                    End If

                    ' Together with PATIENT_NO, these two values form the whole key for
                    ' LORRIRIA_CB, LORRIRIA_CB_CHILD, LORRIRIA_CB_SB and the LORRIRIA_CH update in exeSQL. They
                    ' are also what chkStartDate below uses to find the stay dates.
                    cliLORRIRIA_CB.HSP_HISTORY_NO = dt.Rows(0)("HSP_HISTORY_NO").ToString()
                    cliLORRIRIA_CB.CH_NO = dt.Rows(0)("CH_NO").ToString()

                End Using

                ' 分娩日が科歴情報の入院日と退院日の間かチェック
                ' チェックに引っかかった場合はエラーとして処理を終了
                If Not chkStartDate(pDb, _
                                    cliOneCsvData.PATIENT_NO, _
                                    cliLORRIRIA_CB.HSP_HISTORY_NO, _
                                    cliLORRIRIA_CB.CH_NO, _
                                    cliOneCsvData.CB_DT) Then

                    ' ログオブジェクトにエラー情報
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    ' chkStartDate returns True whenever it cannot compare: a non-date CB_DT, a
                    ' missing row or empty stay dates. This error is raised only when a stay date
                    ' was found and one of its comparisons failed.
                    cliOneCsvData.ERR_CD = "E0022"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"分娩日が登録可能", Nothing})

                    ' The key is already on cliLORRIRIA_CB when this return happens, but runProc
                    ' does not call exeSQL for a False result, so the key is never used.
                    Return False
                End If

                ' 分娩情報(LORRIRIA_CB)は親テーブルのためCodeとPK以外の項目に初期値をセットする
                cliLORRIRIA_CB.PATIENT_NO = cliOneCsvData.PATIENT_NO
                ' No check after this point returns False. The rest of the method only copies and
                ' converts values, so a record that gets this far ends with True unless a helper
                ' throws.
                cliLORRIRIA_CB.CB_DT = cliOneCsvData.CB_DT
                cliLORRIRIA_CB.GESTATIONAL_WEEK_COUNT = cliOneCsvData.GESTATIONAL_WEEK_COUNT
                cliLORRIRIA_CB.GESTATIONAL_DAY_COUNT = cliOneCsvData.GESTATIONAL_DAY_COUNT
                ' The four division codes are copied as text and bound as NVarChar in the insert,
                ' so no conversion happens on the way to LORRIRIA_CB.
                cliLORRIRIA_CB.CB_DIV1 = cliOneCsvData.CB_DIV1
                cliLORRIRIA_CB.CB_DIV2 = cliOneCsvData.CB_DIV2
                cliLORRIRIA_CB.CB_DIV3 = cliOneCsvData.CB_DIV3
                cliLORRIRIA_CB.CB_DIV4 = cliOneCsvData.CB_DIV4
                ' changeFlg turns the CSV flag text into the value written to the integer flag
                ' columns of LORRIRIA_CB. The same helper is used for every flag field of the
                ' parent and the children.
                cliLORRIRIA_CB.PREMATURE_BIRTH = changeFlg(cliOneCsvData.PREMATURE_BIRTH)
                cliLORRIRIA_CB.MISCARRIAGE = changeFlg(cliOneCsvData.MISCARRIAGE)
                cliLORRIRIA_CB.BLEEDING_VOLUME = cliOneCsvData.BLEEDING_VOLUME
                ' The caesarean code goes through changeOnOff instead, matching its NVarChar
                ' column. The three stillbirth check fields use the same helper.
                cliLORRIRIA_CB.CAESAREAN_OPE_CD = changeOnOff(cliOneCsvData.CAESAREAN_OPE_CD)
                cliLORRIRIA_CB.CB_CHK1 = changeFlg(cliOneCsvData.CB_CHK1)
                cliLORRIRIA_CB.CB_CHK2 = changeFlg(cliOneCsvData.CB_CHK2)
                cliLORRIRIA_CB.CB_CHK3 = changeFlg(cliOneCsvData.CB_CHK3)
                cliLORRIRIA_CB.REMARKS = cliOneCsvData.REMARKS


                Dim nenrei As Object = Nothing
                Dim diffYears As Integer = 0
                Dim diffYearsMonths As Integer = 0
                Dim diffMonths As Integer = 0

                ' The mother's age and month age at delivery are derived from dateBirt and CB_DT
                ' by getDiffYearMonth. dateBirt is empty when no patient row or no birth date was
                ' found, and the stored ages then depend on how that helper treats an empty date.
                getDiffYearMonth(dateBirt, cliOneCsvData.CB_DT, diffYears, diffYearsMonths, diffMonths)

                ' 年齢
                cliLORRIRIA_CB.CB_AGE = diffYears.ToString()

                ' 月齢
                cliLORRIRIA_CB.CB_MONTH_AGE = diffYearsMonths.ToString()


                nenrei = Nothing


                ' CHD1～3性別コードに値があればCHD_COUNTをインクリメント
                Dim cntChildSex As Integer = 0
                ' The gender code alone decides whether a slot holds a child. A slot with weight,
                ' dates or stillbirth data but no gender code is dropped entirely, is not counted,
                ' and its values appear only in the log row.
                If Not String.IsNullOrEmpty(cliOneCsvData.CHD1_GENDER_CD) Then
                    cntChildSex = cntChildSex + 1
                End If
                If Not String.IsNullOrEmpty(cliOneCsvData.CHD2_GENDER_CD) Then
                    cntChildSex = cntChildSex + 1
                End If
                If Not String.IsNullOrEmpty(cliOneCsvData.CHD3_GENDER_CD) Then
                    cntChildSex = cntChildSex + 1
                End If

                ' CSVファイルに分娩子情報が1件もない場合、分娩子数をセット(2015/01/20)
                ' 分娩子データがない場合、CHD_COUNTをセットする
                If cntChildSex = 0 Then
                    ' When no slot has a gender code, the CSV's own CHD_COUNT is stored as
                    ' given and no LORRIRIA_CB_CHILD row is written. When at least one slot is
                    ' filled, the number of filled slots replaces the CSV value. For example,
                    ' a CHD_COUNT of 3 with genders only in CHD1 and CHD2 is stored as 2. A
                    ' CHD_COUNT of 2 with no genders is stored as 2, with no child rows behind
                    ' it.
                    cliLORRIRIA_CB.CHD_COUNT = cliOneCsvData.CHD_COUNT
                Else
                    ' CHD1～3クラス設定(Child,Sb)
                    cliLORRIRIA_CB.CHD_COUNT = cntChildSex.ToString()
                End If

                ' Both variables are reset before the slot blocks. Each block reassigns them
                ' anyway, so this only guarantees a known state when no slot is filled.
                wkChild = Nothing
                wkSb = Nothing

                ' CHD1値がなければ処理しない
                ' 設定所がある場合の処理(CHD1)
                If Not String.IsNullOrEmpty(cliOneCsvData.CHD1_GENDER_CD) Then

                    ' Clearing wkSb at the start of every slot is what keeps the pairs apart; see
                    ' the CHD2 block for what would go wrong without it.
                    wkChild = Nothing
                    wkSb = Nothing

                    ' A fresh object is needed for each slot because arrChild stores references.
                    ' Reusing one instance would make every pair point at the values of the last
                    ' slot filled.
                    wkChild = New clsRALMEVO_LORRIRIA_CB_CHILD
                    wkChild.PATIENT_NO = cliOneCsvData.PATIENT_NO
                    ' The key comes from the history row found above, not from the CSV. Children
                    ' therefore always share the parent's PATIENT_NO, HSP_HISTORY_NO and CH_NO,
                    ' and the three deletes in exeSQL reach all of them.
                    wkChild.HSP_HISTORY_NO = cliLORRIRIA_CB.HSP_HISTORY_NO
                    wkChild.CH_NO = cliLORRIRIA_CB.CH_NO
                    ' CB_SERIAL_NO is the slot number, not the child's position among the
                    ' children present. A row with only CHD3 filled writes a single child with
                    ' serial 3. The stillbirth row for the same slot gets the same serial,
                    ' which is how LORRIRIA_CB_SB rows pair with their LORRIRIA_CB_CHILD rows.
                    wkChild.CB_SERIAL_NO = "1"

                    ' CHD1　性別コード
                    If cliOneCsvData.CHD1_GENDER_CD = "1" Then
                        ' Gender code "1" maps to the man value. Every other non-empty code,
                        ' including an unexpected one, becomes the woman value, so no slot is
                        ' rejected here because of its gender code.
                        wkChild.GENDER_CD = clsConst.Enum_Gender.Man
                    Else
                        wkChild.GENDER_CD = clsConst.Enum_Gender.Woman
                    End If

                    ' CHD1　新生児身長
                    If String.IsNullOrEmpty(cliOneCsvData.CHD1_NEWBORN_STATURE) Then
                        ' An empty stature is stored as "0", so an empty string never reaches the
                        ' dbNumeric parameter in the child insert. V3 lines always take this
                        ' branch, since setV3Cls empties all three stature fields.
                        wkChild.NEWBORN_STATURE = "0"
                    Else
                        wkChild.NEWBORN_STATURE = cliOneCsvData.CHD1_NEWBORN_STATURE
                    End If

                    ' CHD1　新生児体重
                    If String.IsNullOrEmpty(cliOneCsvData.CHD1_NEWBORN_WEIGHT) Then
                        ' Weight is bound as an integer, so an empty weight also becomes "0". A
                        ' non-empty weight is passed on as read, after chkCsvNum accepted it.
                        wkChild.NEWBORN_WEIGHT = "0"
                    Else
                        wkChild.NEWBORN_WEIGHT = cliOneCsvData.CHD1_NEWBORN_WEIGHT
                    End If

                    ' CHD1　Apgarscore １分値
                    wkChild.APGARSCORE_1MIN = cliOneCsvData.CHD1_APGARSCORE_1MIN

                    ' CHD1　Apgarscore ５分値
                    wkChild.APGARSCORE_5MIN = cliOneCsvData.CHD1_APGARSCORE_5MIN

                    ' CHD1　未熟児
                    wkChild.IMMATURE = changeFlg(cliOneCsvData.CHD1_IMMATURE)

                    ' CHD1　奇形
                    wkChild.DEFORMITY = changeFlg(cliOneCsvData.CHD1_DEFORMITY)

                    ' CHD1　死産
                    wkChild.STILLBIRTH = changeFlg(cliOneCsvData.CHD1_SB)

                    ' CHD1　死因パターン１
                    wkChild.CB_PTN1 = cliOneCsvData.CHD1_CB_DIV3

                    ' CHD1　死因パターン２
                    wkChild.CB_PTN2 = cliOneCsvData.CHD1_CB_DIV4

                    ' CHD1　死因パターン３
                    wkChild.CB_PTN3 = cliOneCsvData.CHD1_CB_DIV5

                    ' CHD1　死因パターン４
                    wkChild.CB_PTN4 = cliOneCsvData.CHD1_CB_DIV6

                    ' CHD1　新生児番号
                    wkChild.NEWBORN_NO = cliOneCsvData.CHD1_NEWBORN_NO

                    ' CHD1　分娩日
                    wkChild.CHD_CB_DT = cliOneCsvData.CHD1_CB_DT

                    ' CHD1　分娩時間
                    wkChild.CHD_CB_TIME = cliOneCsvData.CHD1_CB_TIME

                    ' CHD1　血液型
                    wkChild.CHD_BLOODTYPE_CD = cliOneCsvData.CHD1_BLOODTYPE_CD

                    ' CHD1　Rh血液型不適合
                    wkChild.CHD_RH_CD = cliOneCsvData.CHD1_RH_CD

                    ' CHD1　患者番号
                    wkChild.CHD_PATIENT_NO = cliOneCsvData.CHD1_PATIENT_NO

                    ' CHD1　備考
                    wkChild.CHD_REMARKS = cliOneCsvData.CHD1_REMARKS

                    ' CHD1　CHD_CB_CHK1(フラグ)
                    wkChild.CHD_CB_CHK1 = changeFlg(cliOneCsvData.CHD1_CHK1)

                    ' CHD1　CHD_CB_CHK2(フラグ)
                    wkChild.CHD_CB_CHK2 = changeFlg(cliOneCsvData.CHD1_CHK2)

                    ' CHD1　CHD_CB_CHK3(フラグ)
                    wkChild.CHD_CB_CHK3 = changeFlg(cliOneCsvData.CHD1_CHK3)

                    ' CHD1　CHD_CB_CHK4(フラグ)
                    wkChild.CHD_CB_CHK4 = changeFlg(cliOneCsvData.CHD1_CHK4)

                    ' CHD1　CHD_CB_CHK5(フラグ)
                    wkChild.CHD_CB_CHK5 = changeFlg(cliOneCsvData.CHD1_CHK5)


                    ' CHD1　流死産がある
                    If wkChild.STILLBIRTH = CStr(Enum_FLG.eON) AndAlso Not String.IsNullOrEmpty(cliOneCsvData.CHD1_SB_DT) Then

                        ' A stillbirth row is built only when the converted STILLBIRTH flag
                        ' equals the eON text and a stillbirth date is given. The flag without
                        ' a date gives a child row with no LORRIRIA_CB_SB row. A date without the
                        ' flag is not written to the stillbirth table at all. CHD2 and CHD3
                        ' follow the same rule.
                        wkSb = New clsRALMEVO_LORRIRIA_CB_SB

                        ' The stillbirth row repeats the parent key so that exeSQL's delete by
                        ' PATIENT_NO, HSP_HISTORY_NO and CH_NO removes it together with the parent
                        ' on a later import.
                        wkSb.PATIENT_NO = cliOneCsvData.PATIENT_NO

                        wkSb.HSP_HISTORY_NO = cliLORRIRIA_CB.HSP_HISTORY_NO

                        wkSb.CH_NO = cliLORRIRIA_CB.CH_NO

                        ' Serial 1 ties this row to the CHD1 child row. SB_NO is not among the
                        ' required fields in chkCSV, so it may be empty when the row is written.
                        wkSb.CB_SERIAL_NO = "1"

                        ' CHD1　CHD1_SB_NO
                        wkSb.SB_NO = cliOneCsvData.CHD1_SB_NO

                        ' CHD1　CHD1_SB_DT
                        wkSb.SB_DT = cliOneCsvData.CHD1_SB_DT

                        ' CHD1　CHD1_SB_TIME
                        wkSb.SB_TIME = cliOneCsvData.CHD1_SB_TIME

                        ' CHD1　CHD1_SB_WEEK_COUNT
                        wkSb.WEEK_COUNT = cliOneCsvData.CHD1_SB_WEEK_COUNT

                        ' CHD1　CHD1_SB_LCT_CD
                        wkSb.SB_LCT = cliOneCsvData.CHD1_SB_LCT_CD

                        ' CHD1　CHD1_AUTOPSY_CHK
                        wkSb.AUTOPSY_CHK = changeOnOff(cliOneCsvData.CHD1_AUTOPSY_CHK)

                        ' CHD1　CHD1_AUTOPSY_NO
                        wkSb.AUTOPSY_NO = cliOneCsvData.CHD1_AUTOPSY_NO

                        ' CHD1　CHD1_INDUCED_ABORTION_CHK
                        wkSb.INDUCED_ABORTION_CHK = changeOnOff(cliOneCsvData.CHD1_INDUCED_ABORTION_CHK)

                        ' CHD1　CHD1_MOTHER_CMPC_CHK
                        wkSb.MOTHER_CMPC_CHK = changeOnOff(cliOneCsvData.CHD1_MOTHER_CMPC_CHK)

                        ' CHD1　CHD1_COMMENT
                        wkSb.REMARKS = cliOneCsvData.CHD1_COMMENT

                    End If

                    ' The pair is added even when wkSb is Nothing, and exeSQL skips a Nothing in
                    ' the second position, so a live birth gives only a child row. Pairs are added
                    ' in slot order, so inserts run for serial 1, then 2, then 3.
                    arrChild.Add(New Object() {wkChild, wkSb})

                End If


                ' CHD2処理
                If Not String.IsNullOrEmpty(cliOneCsvData.CHD2_GENDER_CD) Then

                    ' Clearing wkSb here keeps the slots apart. Without it, a CHD2 with no
                    ' stillbirth data would be paired with the CHD1 stillbirth object, which still
                    ' carries serial 1, and that row would be inserted twice.
                    wkChild = Nothing
                    wkSb = Nothing

                    ' CHD2 is handled independently of CHD1. A record with only CHD2 filled gives
                    ' a single child with serial 2 and no serial 1 row.
                    wkChild = New clsRALMEVO_LORRIRIA_CB_CHILD
                    wkChild.PATIENT_NO = cliOneCsvData.PATIENT_NO
                    wkChild.HSP_HISTORY_NO = cliLORRIRIA_CB.HSP_HISTORY_NO
                    wkChild.CH_NO = cliLORRIRIA_CB.CH_NO
                    ' The serial follows the slot, not the number of children present. It must
                    ' match the stillbirth serial set further down for the two rows to pair up.
                    wkChild.CB_SERIAL_NO = "2"

                    ' CHD2　性別コード
                    If cliOneCsvData.CHD2_GENDER_CD = "1" Then
                        ' Same mapping as CHD1: "1" gives the man value, and any other non-empty
                        ' code gives the woman value.
                        wkChild.GENDER_CD = clsConst.Enum_Gender.Man
                    Else
                        wkChild.GENDER_CD = clsConst.Enum_Gender.Woman
                    End If

                    ' CHD2　新生児身長
                    If String.IsNullOrEmpty(cliOneCsvData.CHD2_NEWBORN_STATURE) Then
                        ' V3 lines reach this branch with an empty CHD2 stature as well, so every
                        ' V3 child is stored with stature "0".
                        wkChild.NEWBORN_STATURE = "0"
                    Else
                        wkChild.NEWBORN_STATURE = cliOneCsvData.CHD2_NEWBORN_STATURE
                    End If

                    ' CHD2　新生児体重
                    If String.IsNullOrEmpty(cliOneCsvData.CHD2_NEWBORN_WEIGHT) Then
                        ' An empty CHD2 weight also becomes "0" so the integer parameter of the
                        ' child insert always receives a number.
                        wkChild.NEWBORN_WEIGHT = "0"
                    Else
                        wkChild.NEWBORN_WEIGHT = cliOneCsvData.CHD2_NEWBORN_WEIGHT
                    End If

                    ' CHD2　Apgarscore １分値
                    wkChild.APGARSCORE_1MIN = cliOneCsvData.CHD2_APGARSCORE_1MIN

                    ' CHD2　Apgarscore ５分値
                    wkChild.APGARSCORE_5MIN = cliOneCsvData.CHD2_APGARSCORE_5MIN

                    ' CHD2　未熟児
                    wkChild.IMMATURE = changeFlg(cliOneCsvData.CHD2_IMMATURE)

                    ' CHD2　奇形
                    wkChild.DEFORMITY = changeFlg(cliOneCsvData.CHD2_DEFORMITY)

                    ' CHD2　死産
                    wkChild.STILLBIRTH = changeFlg(cliOneCsvData.CHD2_SB)

                    ' CHD2　死因パターン１
                    wkChild.CB_PTN1 = cliOneCsvData.CHD2_CB_DIV3

                    ' CHD2　死因パターン２
                    wkChild.CB_PTN2 = cliOneCsvData.CHD2_CB_DIV4

                    ' CHD2　死因パターン３
                    wkChild.CB_PTN3 = cliOneCsvData.CHD2_CB_DIV5

                    ' CHD2　死因パターン４
                    wkChild.CB_PTN4 = cliOneCsvData.CHD2_CB_DIV6

                    ' CHD2　新生児番号
                    wkChild.NEWBORN_NO = cliOneCsvData.CHD2_NEWBORN_NO

                    ' CHD2　分娩日
                    wkChild.CHD_CB_DT = cliOneCsvData.CHD2_CB_DT

                    ' CHD2　分娩時間
                    wkChild.CHD_CB_TIME = cliOneCsvData.CHD2_CB_TIME

                    ' CHD2　血液型
                    wkChild.CHD_BLOODTYPE_CD = cliOneCsvData.CHD2_BLOODTYPE_CD

                    ' CHD2　Rh血液型不適合
                    wkChild.CHD_RH_CD = cliOneCsvData.CHD2_RH_CD

                    ' CHD2　患者番号
                    wkChild.CHD_PATIENT_NO = cliOneCsvData.CHD2_PATIENT_NO

                    ' CHD2　備考
                    wkChild.CHD_REMARKS = cliOneCsvData.CHD2_REMARKS

                    ' CHD2　CHD_CB_CHK1(フラグ)
                    wkChild.CHD_CB_CHK1 = changeFlg(cliOneCsvData.CHD2_CHK1)

                    ' CHD2　CHD_CB_CHK2(フラグ)
                    wkChild.CHD_CB_CHK2 = changeFlg(cliOneCsvData.CHD2_CHK2)

                    ' CHD2　CHD_CB_CHK3(フラグ)
                    wkChild.CHD_CB_CHK3 = changeFlg(cliOneCsvData.CHD2_CHK3)

                    ' CHD2　CHD_CB_CHK4(フラグ)
                    wkChild.CHD_CB_CHK4 = changeFlg(cliOneCsvData.CHD2_CHK4)

                    ' CHD2　CHD_CB_CHK5(フラグ)
                    wkChild.CHD_CB_CHK5 = changeFlg(cliOneCsvData.CHD2_CHK5)

                    ' CHD2　流死産がある
                    If wkChild.STILLBIRTH = CStr(Enum_FLG.eON) AndAlso Not String.IsNullOrEmpty(cliOneCsvData.CHD2_SB_DT) Then
                        ' The same rule as CHD1 applies: the converted flag must equal the eON
                        ' text and CHD2_SB_DT must be non-empty. When it was non-empty, chkCsvDate
                        ' has already accepted it in chkCSV.
                        wkSb = New clsRALMEVO_LORRIRIA_CB_SB

                        ' The key fields are copied from cliLORRIRIA_CB, which was filled from the
                        ' history row before any slot was built. Moving the slot code above that
                        ' lookup would leave these keys empty.
                        wkSb.PATIENT_NO = cliOneCsvData.PATIENT_NO
                        wkSb.HSP_HISTORY_NO = cliLORRIRIA_CB.HSP_HISTORY_NO
                        wkSb.CH_NO = cliLORRIRIA_CB.CH_NO
                        ' Serial 2 must equal the CB_SERIAL_NO set on the CHD2 child object, or
                        ' the stillbirth row would not line up with its child in
                        ' LORRIRIA_CB_CHILD.
                        wkSb.CB_SERIAL_NO = "2"
                        wkSb.SB_NO = cliOneCsvData.CHD2_SB_NO
                        wkSb.SB_DT = cliOneCsvData.CHD2_SB_DT
                        wkSb.SB_TIME = cliOneCsvData.CHD2_SB_TIME
                        wkSb.WEEK_COUNT = cliOneCsvData.CHD2_SB_WEEK_COUNT
                        wkSb.SB_LCT = cliOneCsvData.CHD2_SB_LCT_CD
                        ' The three check fields go through changeOnOff, the same conversion as
                        ' the parent's caesarean code, and are stored as text in LORRIRIA_CB_SB.
                        wkSb.AUTOPSY_CHK = changeOnOff(cliOneCsvData.CHD2_AUTOPSY_CHK)
                        wkSb.AUTOPSY_NO = cliOneCsvData.CHD2_AUTOPSY_NO
                        wkSb.INDUCED_ABORTION_CHK = changeOnOff(cliOneCsvData.CHD2_INDUCED_ABORTION_CHK)
                        wkSb.MOTHER_CMPC_CHK = changeOnOff(cliOneCsvData.CHD2_MOTHER_CMPC_CHK)
                        ' The CSV comment column becomes REMARKS of the stillbirth row, while the
                        ' child's own remarks come from CHD2_REMARKS, so the two notes stay in
                        ' separate tables.
                        wkSb.REMARKS = cliOneCsvData.CHD2_COMMENT

                    End If

                    ' As for CHD1, the pair goes into the list even without a stillbirth object,
                    ' keeping one entry per filled slot.
                    arrChild.Add(New Object() {wkChild, wkSb})

                End If

                ' CHD3処理
                If Not String.IsNullOrEmpty(cliOneCsvData.CHD3_GENDER_CD) Then

                    ' Reset for the third slot, so no CHD2 object can be paired with CHD3.
                    wkChild = Nothing
                    wkSb = Nothing

                    ' A new child object again, for the same reason as in the other slots:
                    ' arrChild holds references, not copies.
                    wkChild = New clsRALMEVO_LORRIRIA_CB_CHILD
                    wkChild.PATIENT_NO = cliOneCsvData.PATIENT_NO
                    wkChild.HSP_HISTORY_NO = cliLORRIRIA_CB.HSP_HISTORY_NO
                    wkChild.CH_NO = cliLORRIRIA_CB.CH_NO
                    ' Serial 3 whenever the CHD3 gender code is set, even if CHD1 and CHD2 are
                    ' empty.
                    wkChild.CB_SERIAL_NO = "3"

                    ' CHD3　性別コード
                    If cliOneCsvData.CHD3_GENDER_CD = "1" Then
                        ' The gender mapping is identical in all three slots; a change to it has
                        ' to be made in each block.
                        wkChild.GENDER_CD = clsConst.Enum_Gender.Man
                    Else
                        wkChild.GENDER_CD = clsConst.Enum_Gender.Woman
                    End If

                    ' CHD3　新生児身長
                    If String.IsNullOrEmpty(cliOneCsvData.CHD3_NEWBORN_STATURE) Then
                        ' The stature substitution matches the other slots, so a V3 line stores
                        ' "0" here too.
                        wkChild.NEWBORN_STATURE = "0"
                    Else
                        wkChild.NEWBORN_STATURE = cliOneCsvData.CHD3_NEWBORN_STATURE
                    End If

                    ' CHD3　新生児体重
                    If String.IsNullOrEmpty(cliOneCsvData.CHD3_NEWBORN_WEIGHT) Then
                        ' Empty weight becomes "0", keeping the integer binding safe for the third
                        ' child as well.
                        wkChild.NEWBORN_WEIGHT = "0"
                    Else
                        wkChild.NEWBORN_WEIGHT = cliOneCsvData.CHD3_NEWBORN_WEIGHT
                    End If

                    ' CHD3　Apgarscore １分値
                    wkChild.APGARSCORE_1MIN = cliOneCsvData.CHD3_APGARSCORE_1MIN

                    ' CHD3　Apgarscore ５分値
                    wkChild.APGARSCORE_5MIN = cliOneCsvData.CHD3_APGARSCORE_5MIN

                    ' CHD3　未熟児
                    wkChild.IMMATURE = changeFlg(cliOneCsvData.CHD3_IMMATURE)

                    ' CHD3　奇形
                    wkChild.DEFORMITY = changeFlg(cliOneCsvData.CHD3_DEFORMITY)

                    ' CHD3　死産
                    wkChild.STILLBIRTH = changeFlg(cliOneCsvData.CHD3_SB)

                    ' CHD3　死因パターン１
                    wkChild.CB_PTN1 = cliOneCsvData.CHD3_CB_DIV3

                    ' CHD3　死因パターン２
                    wkChild.CB_PTN2 = cliOneCsvData.CHD3_CB_DIV4

                    ' CHD3　死因パターン３
                    wkChild.CB_PTN3 = cliOneCsvData.CHD3_CB_DIV5

                    ' CHD3　死因パターン４
                    wkChild.CB_PTN4 = cliOneCsvData.CHD3_CB_DIV6

                    ' CHD3　新生児番号
                    wkChild.NEWBORN_NO = cliOneCsvData.CHD3_NEWBORN_NO

                    ' CHD3　分娩日
                    wkChild.CHD_CB_DT = cliOneCsvData.CHD3_CB_DT

                    ' CHD3　分娩時間
                    wkChild.CHD_CB_TIME = cliOneCsvData.CHD3_CB_TIME

                    ' CHD3　血液型
                    wkChild.CHD_BLOODTYPE_CD = cliOneCsvData.CHD3_BLOODTYPE_CD

                    ' CHD3　Rh血液型不適合
                    wkChild.CHD_RH_CD = cliOneCsvData.CHD3_RH_CD

                    ' CHD3　患者番号
                    wkChild.CHD_PATIENT_NO = cliOneCsvData.CHD3_PATIENT_NO

                    ' CHD3　備考
                    wkChild.CHD_REMARKS = cliOneCsvData.CHD3_REMARKS

                    ' CHD3　CHD_CB_CHK1(フラグ)
                    wkChild.CHD_CB_CHK1 = changeFlg(cliOneCsvData.CHD3_CHK1)

                    ' CHD3　CHD_CB_CHK2(フラグ)
                    wkChild.CHD_CB_CHK2 = changeFlg(cliOneCsvData.CHD3_CHK2)

                    ' CHD3　CHD_CB_CHK3(フラグ)
                    wkChild.CHD_CB_CHK3 = changeFlg(cliOneCsvData.CHD3_CHK3)

                    ' CHD3　CHD_CB_CHK4(フラグ)
                    wkChild.CHD_CB_CHK4 = changeFlg(cliOneCsvData.CHD3_CHK4)

                    ' CHD3　CHD_CB_CHK5(フラグ)
                    wkChild.CHD_CB_CHK5 = changeFlg(cliOneCsvData.CHD3_CHK5)

                    ' CHD3　流死産がある
                    If wkChild.STILLBIRTH = CStr(Enum_FLG.eON) AndAlso Not String.IsNullOrEmpty(cliOneCsvData.CHD3_SB_DT) Then

                        ' Built only under the same two conditions as the other slots: the
                        ' converted flag equals the eON text and CHD3_SB_DT is not empty.
                        wkSb = New clsRALMEVO_LORRIRIA_CB_SB

                        wkSb.PATIENT_NO = cliOneCsvData.PATIENT_NO
                        wkSb.HSP_HISTORY_NO = cliLORRIRIA_CB.HSP_HISTORY_NO
                        wkSb.CH_NO = cliLORRIRIA_CB.CH_NO
                        ' Serial 3 matches the CHD3 child set above, completing the pairing rule
                        ' across the two tables.
                        wkSb.CB_SERIAL_NO = "3"
                        wkSb.SB_NO = cliOneCsvData.CHD3_SB_NO
                        wkSb.SB_DT = cliOneCsvData.CHD3_SB_DT
                        wkSb.SB_TIME = cliOneCsvData.CHD3_SB_TIME
                        wkSb.WEEK_COUNT = cliOneCsvData.CHD3_SB_WEEK_COUNT
                        wkSb.SB_LCT = cliOneCsvData.CHD3_SB_LCT_CD
                        ' changeOnOff again, so the three stillbirth check fields of every slot
                        ' use one conversion.
                        wkSb.AUTOPSY_CHK = changeOnOff(cliOneCsvData.CHD3_AUTOPSY_CHK)
                        wkSb.AUTOPSY_NO = cliOneCsvData.CHD3_AUTOPSY_NO
                        wkSb.INDUCED_ABORTION_CHK = changeOnOff(cliOneCsvData.CHD3_INDUCED_ABORTION_CHK)
                        wkSb.MOTHER_CMPC_CHK = changeOnOff(cliOneCsvData.CHD3_MOTHER_CMPC_CHK)
                        ' The CHD3 comment becomes the stillbirth REMARKS, as in the other slots.
                        wkSb.REMARKS = cliOneCsvData.CHD3_COMMENT

                    End If

                    ' After this call arrChild holds zero to three pairs, one per slot with a
                    ' gender code. Whenever at least one slot is filled, their number equals the
                    ' CHD_COUNT stored on the parent.
                    arrChild.Add(New Object() {wkChild, wkSb})

                End If

                ' The record is now fully prepared. runProc passes cliLORRIRIA_CB and arrChild
                ' unchanged to exeSQL, which writes exactly what was built here.
                Return True

            End With

            ' CSV連携の項目チェックは、CSV項目名を表示するように修正(2014/12/09) End --------------------------------------------------------------

        Catch ex As Exception

            ' Exceptions from the queries, Date.Parse or the age helper are rethrown to runProc.
            ' The loop does not catch them, so one such failure ends the whole run without a log
            ' row for the current line.
            Throw

        Finally
            dateBirt = Nothing

        End Try

    End Function

    ''' <summary>
    ''' CSV項目の整合性をチェック
    ''' </summary>
    ''' <param name="cliOneCsvData">1行分のCSVデータを格納するインスタンス</param>
    ''' <returns>True：整合性ＯＫ , False：整合性ＮＧ</returns>
    ''' <remarks></remarks>
    Private Function chkCSV(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_CB) As Boolean

        ' Returns True only when every field passes. On the first failure a helper writes ERR_FLG,
        ' ERR_CD and MESSAGE and the method returns False at once, so later fields are never
        ' checked and each line logs at most one validation error.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                     "RALMEVO", _
                     Me.GetType.Name, _
                     System.Reflection.MethodBase.GetCurrentMethod.Name, _
                     "システム連携", _
                     "分娩連携", _
                     "【分娩】CSVチェック処理 Start")

        ' Maximum lengths, one per field, in the same order as arrOneCsvData. chkCsvDisit pairs
        ' the two lists by index, so an entry added to one list without the other shifts every
        ' later pairing.
        Dim arrInputLen As List(Of Integer) = Nothing            ' 各項目の桁数
        ' The fields are rebuilt from the log object in V4 column order. This lets V3 and V4 lines
        ' be checked at the same index positions; on V3 lines the three stature entries are empty.
        Dim arrOneCsvData As List(Of String) = Nothing           ' 判定をする対称
        ' The permitted values for the data-type field, handed to chkCsvDATA_TYPE.
        Dim chkDataType() As Char = Nothing                      ' データ種別チェック値
        Try


            ' An index in this list equals the field number in the comments minus one, and the
            ' Case lists below rely on it. For example, index 4 is the delivery date, field 5.
            arrOneCsvData = New List(Of String)


            ' The only permitted data type is 'A'. Accepting another type means adding its
            ' character to this array; the check at index 0 uses nothing else.
            chkDataType = New Char() {"A"c}

            ' 2.1　データ種別（1桁目）
            arrOneCsvData.Add(cliOneCsvData.DATA_TYPE)

            ' 2.2　患者番号（2桁目）
            arrOneCsvData.Add(cliOneCsvData.PATIENT_NO)

            ' 2.3　診療科（3桁目）
            arrOneCsvData.Add(cliOneCsvData.DEPT_CD)

            ' 2.4　入院日（4桁目）
            arrOneCsvData.Add(cliOneCsvData.HSP_DT)

            ' 2.5　分娩日（5桁目）
            arrOneCsvData.Add(cliOneCsvData.CB_DT)

            ' 2.6　在胎週数（6桁目）
            arrOneCsvData.Add(cliOneCsvData.GESTATIONAL_WEEK_COUNT)

            ' 2.7　在胎日数（7桁目）
            arrOneCsvData.Add(cliOneCsvData.GESTATIONAL_DAY_COUNT)

            ' 2.8　分娩子数（8桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD_COUNT)

            ' 2.9　分娩場所院内区分（9桁目）
            arrOneCsvData.Add(cliOneCsvData.CB_DIV1)

            ' 2.10　分娩場所（病院施設）（10桁目）
            arrOneCsvData.Add(cliOneCsvData.CB_DIV2)

            ' 2.11　分娩法（11桁目）
            arrOneCsvData.Add(cliOneCsvData.CB_DIV3)

            ' 2.12　死因（12桁目）
            arrOneCsvData.Add(cliOneCsvData.CB_DIV4)

            ' 2.13　早産（13桁目）
            arrOneCsvData.Add(cliOneCsvData.PREMATURE_BIRTH)

            ' 2.14　流産（14桁目）
            arrOneCsvData.Add(cliOneCsvData.MISCARRIAGE)

            ' 2.15　CB_CHK1(フラグ)（15桁目）
            arrOneCsvData.Add(cliOneCsvData.CB_CHK1)

            ' 2.16　CB_CHK2(フラグ)　（16桁目）
            arrOneCsvData.Add(cliOneCsvData.CB_CHK2)

            ' 2.17　CB_CHK3(フラグ)　（17桁目）
            arrOneCsvData.Add(cliOneCsvData.CB_CHK3)

            ' 2.18　出血量（18桁目）
            arrOneCsvData.Add(cliOneCsvData.BLEEDING_VOLUME)

            ' 2.19　最終開腹手術及び帝王切開の有無（19桁目）
            arrOneCsvData.Add(cliOneCsvData.CAESAREAN_OPE_CD)

            ' 2.20　備考（20桁目）
            arrOneCsvData.Add(cliOneCsvData.REMARKS)

            ' 2.21　CHD1性別コード（21桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_GENDER_CD)

            ' 2.22　CHD1_分娩日（22桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CB_DT)

            ' 2.23　CHD1_分娩時間（23桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CB_TIME)

            ' 2.24　CHD1_血液型（24桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_BLOODTYPE_CD)

            ' 2.25　CHD1_Rh血液型不適合（25桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_RH_CD)

            ' 2.26　CHD1_新生児番号（26桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_NEWBORN_NO)

            ' 2.27　CHD1_患者番号（27桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_PATIENT_NO)

            ' 2.28　CHD1_新生児身長（28桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_NEWBORN_STATURE)

            ' 2.29　CHD1_新生児体重（29桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_NEWBORN_WEIGHT)

            ' 2.30　CHD1_Apgarscore １分値（30桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_APGARSCORE_1MIN)

            ' 2.31　CHD1_Apgarscore ５分値（31桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_APGARSCORE_5MIN)

            ' 2.32　CHD1_未熟児（32桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_IMMATURE)

            ' 2.33　CHD1_奇形（33桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_DEFORMITY)

            ' 2.34　CHD1_死産（34桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_SB)

            ' 2.35　CHD1_死因パターン１（35桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CB_DIV3)

            ' 2.36　CHD1_死因パターン２（36桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CB_DIV4)

            ' 2.37　CHD1_死因パターン３（37桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CB_DIV5)

            ' 2.38　CHD1_死因パターン４（38桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CB_DIV6)

            ' 2.39　CHD1_CHK1(フラグ)（39桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CHK1)

            ' 2.40　CHD1_CHK2(フラグ)（40桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CHK2)

            ' 2.41　CHD1_CHK3(フラグ)（41桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CHK3)

            ' 2.42　CHD1_CHK4(フラグ)（42桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CHK4)

            ' 2.43　CHD1_CHK5(フラグ)（43桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_CHK5)

            ' 2.44　CHD1_備考（44桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_REMARKS)

            ' 2.45　CHD1_流産_死産_取上番号（45桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_SB_NO)

            ' 2.46　CHD1_流産_死産_流産_死産日（46桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_SB_DT)

            ' 2.47　CHD1_流産_死産_流産_死産時間（47桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_SB_TIME)

            ' 2.48　CHD1_流産_死産_妊娠月数/週数（48桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_SB_WEEK_COUNT)

            ' 2.49　CHD1_流産_死産_流産_死産場所（49桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_SB_LCT_CD)

            ' 2.50　CHD1_流産_死産_解剖の有無（50桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_AUTOPSY_CHK)

            ' 2.51　CHD1_流産_死産_解剖番号（51桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_AUTOPSY_NO)

            ' 2.52　CHD1_流産_死産_人工妊娠中絶の有無（52桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_INDUCED_ABORTION_CHK)

            ' 2.53　CHD1_流産_死産_母体の合併症の有無（53桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_MOTHER_CMPC_CHK)

            ' 2.54　CHD1_流産_死産_備考（54桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD1_COMMENT)

            ' 2.55　分娩CHD2性別コード（55桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_GENDER_CD)

            ' 2.56　分娩CHD2_分娩日（56桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CB_DT)

            ' 2.57　分娩CHD2_分娩時間（57桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CB_TIME)

            ' 2.58　分娩CHD2_血液型（58桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_BLOODTYPE_CD)

            ' 2.59　分娩CHD2_Rh血液型不適合（59桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_RH_CD)

            ' 2.60　分娩CHD2_新生児番号（60桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_NEWBORN_NO)

            ' 2.61　分娩CHD2_患者番号（61桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_PATIENT_NO)

            ' 2.62　分娩CHD2_新生児身長（62桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_NEWBORN_STATURE)

            ' 2.63　分娩CHD2_新生児体重（63桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_NEWBORN_WEIGHT)

            ' 2.64　分娩CHD2_Apgarscore １分値（64桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_APGARSCORE_1MIN)

            ' 2.65　分娩CHD2_Apgarscore ５分値（65桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_APGARSCORE_5MIN)

            ' 2.66　分娩CHD2_未熟児（66桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_IMMATURE)

            ' 2.67　分娩CHD2_奇形（67桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_DEFORMITY)

            ' 2.68　分娩CHD2_死産（68桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_SB)

            ' 2.69　分娩CHD2_死因パターン１（69桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CB_DIV3)

            ' 2.70　分娩CHD2_死因パターン２（70桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CB_DIV4)

            ' 2.71　分娩CHD2_死因パターン３（71桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CB_DIV5)

            ' 2.72　分娩CHD2_死因パターン４（72桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CB_DIV6)

            ' 2.73　分娩CHD2_CHK1(フラグ)（73桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CHK1)

            ' 2.74　分娩CHD2_CHK2(フラグ)（74桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CHK2)

            ' 2.75　分娩CHD2_CHK3(フラグ)（75桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CHK3)

            ' 2.76　分娩CHD2_CHK4(フラグ)（76桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CHK4)

            ' 2.77　分娩CHD2_CHK5(フラグ)（77桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_CHK5)

            ' 2.78　分娩CHD2_備考（78桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_REMARKS)

            ' 2.79　分娩CHD2_流産_死産_取上番号（79桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_SB_NO)

            ' 2.80　分娩CHD2_流産_死産_流産_死産日（80桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_SB_DT)

            ' 2.81　分娩CHD2_流産_死産_流産_死産時間（81桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_SB_TIME)

            ' 2.82　分娩CHD2_流産_死産_妊娠月数/週数（82桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_SB_WEEK_COUNT)

            ' 2.83　分娩CHD2_流産_死産_流産_死産場所（83桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_SB_LCT_CD)

            ' 2.84　分娩CHD2_流産_死産_解剖の有無（84桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_AUTOPSY_CHK)

            ' 2.85　分娩CHD2_流産_死産_解剖番号（85桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_AUTOPSY_NO)

            ' 2.86　分娩CHD2_流産_死産_人工妊娠中絶の有無（86桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_INDUCED_ABORTION_CHK)

            ' 2.87　分娩CHD2_流産_死産_母体の合併症の有無（87桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_MOTHER_CMPC_CHK)

            ' 2.88　分娩CHD2_流産_死産_備考（88桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD2_COMMENT)

            ' 2.89　分娩CHD3性別コード（89桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_GENDER_CD)

            ' 2.90　分娩CHD3_分娩日（90桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CB_DT)

            ' 2.91　分娩CHD3_分娩時間（91桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CB_TIME)

            ' 2.92　分娩CHD3_血液型（92桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_BLOODTYPE_CD)

            ' 2.93　分娩CHD3_Rh血液型不適合（93桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_RH_CD)

            ' 2.94　分娩CHD3_新生児番号（94桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_NEWBORN_NO)

            ' 2.95　分娩CHD3_患者番号（95桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_PATIENT_NO)

            ' 2.96　分娩CHD3_新生児身長（96桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_NEWBORN_STATURE)

            ' 2.97　分娩CHD3_新生児体重（97桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_NEWBORN_WEIGHT)

            ' 2.98　分娩CHD3_Apgarscore １分値（98桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_APGARSCORE_1MIN)

            ' 2.99　分娩CHD3_Apgarscore ５分値（99桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_APGARSCORE_5MIN)

            ' 2.100　分娩CHD3_未熟児（100桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_IMMATURE)

            ' 2.101　分娩CHD3_奇形（101桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_DEFORMITY)

            ' 2.102　分娩CHD3_死産（102桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_SB)

            ' 2.103　分娩CHD3_死因パターン１（103桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CB_DIV3)

            ' 2.104　分娩CHD3_死因パターン２（104桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CB_DIV4)

            ' 2.105　分娩CHD3_死因パターン３（105桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CB_DIV5)

            ' 2.106　分娩CHD3_死因パターン４（106桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CB_DIV6)

            ' 2.107　分娩CHD3_CHK1(フラグ)（107桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CHK1)

            ' 2.108　分娩CHD3_CHK2(フラグ)（108桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CHK2)

            ' 2.109　分娩CHD3_CHK3(フラグ)（109桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CHK3)

            ' 2.110　分娩CHD3_CHK4(フラグ)（110桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CHK4)

            ' 2.111　分娩CHD3_CHK5(フラグ)（111桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_CHK5)

            ' 2.112　分娩CHD3_備考（112桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_REMARKS)

            ' 2.113　分娩CHD3_流産_死産_取上番号（113桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_SB_NO)

            ' 2.114　分娩CHD3_流産_死産_流産_死産日（114桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_SB_DT)

            ' 2.115　分娩CHD3_流産_死産_流産_死産時間（115桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_SB_TIME)

            ' 2.116　分娩CHD3_流産_死産_妊娠月数/週数（116桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_SB_WEEK_COUNT)

            ' 2.117　分娩CHD3_流産_死産_流産_死産場所（117桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_SB_LCT_CD)

            ' 2.118　分娩CHD3_流産_死産_解剖の有無（118桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_AUTOPSY_CHK)

            ' 2.119　分娩CHD3_流産_死産_解剖番号（119桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_AUTOPSY_NO)

            ' 2.120　分娩CHD3_流産_死産_人工妊娠中絶の有無（120桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_INDUCED_ABORTION_CHK)

            ' 2.121　分娩CHD3_流産_死産_母体の合併症の有無（121桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_MOTHER_CMPC_CHK)

            ' 2.122　分娩CHD3_流産_死産_備考（122桁目）
            arrOneCsvData.Add(cliOneCsvData.CHD3_COMMENT)

            ' 各CSV項目桁数取得
            arrInputLen = setInputDisit()

            ' 1.CSVの項目別チェック汎用メソッド
            '   入力桁数チェック
            '   項目属性チェック
            '   設定ﾘｽﾄの整合性チェック
            Dim chknum As Boolean = chkCsvDisit(arrOneCsvData, _
                                                arrInputLen, _
                                                cliOneCsvData.ERR_FLG, _
                                                cliOneCsvData.ERR_CD, _
                                                cliOneCsvData.MESSAGE, _
                                                Nothing)


            ' chkCsvDisit checks every field at once before any per-field test. If it rejects any
            ' field, the loop below is skipped and that helper's error stays on the record.
            If chknum = False Then
                Return chknum
            End If

            ' 2.CSV項目個別チェック
            Dim i As Integer
            ' Recomputed for each index, so a True from a required field never carries over to the
            ' next one.
            Dim reqFlg As Boolean = False

            ' CSV各項目チェック
            For i = 0 To arrOneCsvData.Count - 1

                reqFlg = False

                ' REQ項目チェック
                Select Case i

                    ' Data type, patient number and delivery date are the only required fields.
                    ' The department code and admission date may be empty, and setData then passes
                    ' the empty values to the history lookup as they are.
                    Case 0, 1, 4
                        reqFlg = True

                    Case Else
                        reqFlg = False
                End Select

                If reqFlg = True Then
                    ' The required test runs before the type test, so an empty delivery date is
                    ' reported as missing rather than as a bad date.
                    If chkCsvRequiredItem(arrOneCsvData(i), _
                                cliOneCsvData.ERR_FLG, _
                                cliOneCsvData.ERR_CD, _
                                cliOneCsvData.MESSAGE) = False Then
                        Return False
                    End If
                End If

                ' TYPE別チェック
                Select Case i
                    ' Index 0 is the data type, checked against chkDataType.
                    Case 0
                        '   データ種別
                        If chkCsvDATA_TYPE(arrOneCsvData(i), _
                                           chkDataType, _
                                           cliOneCsvData.ERR_FLG, _
                                           cliOneCsvData.ERR_CD, _
                                           cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' Index 1 is the patient number. Its format check matters beyond this method,
                    ' since the same text is bound in every query and key that setData and exeSQL
                    ' use.
                    Case 1
                        '   患者番号
                        If chkCsvPATIENT_NO(arrOneCsvData(i), _
                                            cliOneCsvData.ERR_FLG, _
                                            cliOneCsvData.ERR_CD, _
                                            cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' These are the numeric fields: gestational weeks and days, child count,
                    ' bleeding volume, each child's stature and weight, and each stillbirth week
                    ' count. For example, index 27 is CHD1 stature and 28 is CHD1 weight.
                    Case 5, 6, 7, 17, 27, 28, 47, 61, 62, 81, 95, 96, 115
                        '   数値チェック
                        If chkCsvNum(arrOneCsvData(i), _
                                     cliOneCsvData.ERR_FLG, _
                                     cliOneCsvData.ERR_CD, _
                                     cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' These are the date fields: admission date at 3 and delivery date at 4, then
                    ' each child's delivery and stillbirth dates at 21 and 45, 55 and 79, and 89
                    ' and 113.
                    Case 3, 4, 21, 45, 55, 79, 89, 113
                        '  YYYYMMDD型チェック
                        If chkCsvDate(arrOneCsvData(i), _
                                      cliOneCsvData.ERR_FLG, _
                                      cliOneCsvData.ERR_CD, _
                                      cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                    ' Each time field sits right after its date: 22 and 46 for CHD1, 56 and 80 for
                    ' CHD2, 90 and 114 for CHD3. Inserting a column earlier in arrOneCsvData would
                    ' shift every number in these Case lists.
                    Case 22, 46, 56, 80, 90, 114
                        '  時刻整合性チェック
                        If chkCsvTime(arrOneCsvData(i), _
                                      cliOneCsvData.ERR_FLG, _
                                      cliOneCsvData.ERR_CD, _
                                      cliOneCsvData.MESSAGE) = False Then
                            Return False
                        End If

                End Select

            Next

            ' All entries passed. Fields not named in any Case list, such as the Apgar scores,
            ' codes and remarks, are checked only by chkCsvDisit.
            Return True



        Catch ex As Exception
            Throw

        Finally
            ' The Finally runs on every return, including the early ones from inside the loop, so
            ' both lists are emptied whatever the outcome.
            If Not arrInputLen Is Nothing Then
                arrInputLen.Clear()
            End If
            arrInputLen = Nothing

            If Not arrOneCsvData Is Nothing Then
                arrOneCsvData.Clear()
            End If
            arrOneCsvData = Nothing

            chkDataType = Nothing

        End Try

    End Function

    ''' <summary>
    ''' CSV項目別桁数定義をセットする
    ''' </summary>
    ''' <returns>arrDisitList：項目別桁数定義インスタンス</returns>
    ''' <remarks></remarks>
    Private Function setInputDisit() As List(Of Integer)

        ' Returns one maximum length per field in V4 column order, the list that chkCsvDisit
        ' compares with arrOneCsvData by index. Its order must follow the Add calls in chkCSV
        ' exactly.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                     "RALMEVO", _
                     Me.GetType.Name, _
                     System.Reflection.MethodBase.GetCurrentMethod.Name, _
                     "システム連携", _
                     "分娩連携", _
                     "【分娩】桁数定義 Start")

        Dim arrDisitList As List(Of Integer) = Nothing

        Try
            ' The list is built anew on every call, so the lengths are recreated for each record
            ' rather than shared between lines.
            arrDisitList = New List(Of Integer)

            ' 2.1　データ種別（1桁目）
            arrDisitList.Add(1)

            ' 2.2　患者番号（2桁目）
            arrDisitList.Add(10)

            ' 2.3　診療科（3桁目）
            arrDisitList.Add(2)

            ' 2.4　入院日（4桁目）
            arrDisitList.Add(10)

            ' 2.5　分娩日（5桁目）
            arrDisitList.Add(10)

            ' 2.6　在胎週数（6桁目）
            arrDisitList.Add(2)

            ' 2.7　在胎日数（7桁目）
            arrDisitList.Add(1)

            ' 2.8　分娩子数（8桁目）
            arrDisitList.Add(1)

            ' 2.9　分娩場所院内区分（9桁目）
            arrDisitList.Add(2)

            ' 2.10　分娩場所（病院施設）（10桁目）
            arrDisitList.Add(2)

            ' 2.11　分娩法（11桁目）
            arrDisitList.Add(2)

            ' 2.12　死因（12桁目）
            arrDisitList.Add(2)

            ' 2.13　早産（13桁目）
            arrDisitList.Add(1)

            ' 2.14　流産（14桁目）
            arrDisitList.Add(1)

            ' 2.15　CB_CHK1(フラグ)（15桁目）
            arrDisitList.Add(1)

            ' 2.16　CB_CHK2(フラグ)　（16桁目）
            arrDisitList.Add(1)

            ' 2.17　CB_CHK3(フラグ)　（17桁目）
            arrDisitList.Add(1)

            ' 2.18　出血量（18桁目）
            arrDisitList.Add(4)

            ' 2.19　最終開腹手術及び帝王切開の有無（19桁目）
            arrDisitList.Add(1)

            ' 2.20　備考（20桁目）
            arrDisitList.Add(10)

            ' 2.21　CHD1性別コード（21桁目）
            arrDisitList.Add(1)

            ' 2.22　CHD1_分娩日（22桁目）
            arrDisitList.Add(10)

            ' 2.23　CHD1_分娩時間（23桁目）
            arrDisitList.Add(5)

            ' 2.24　CHD1_血液型（24桁目）
            arrDisitList.Add(1)

            ' 2.25　CHD1_Rh血液型不適合（25桁目）
            arrDisitList.Add(1)

            ' 2.26　CHD1_新生児番号（26桁目）
            arrDisitList.Add(10)

            ' 2.27　CHD1_患者番号（27桁目）
            arrDisitList.Add(10)

            ' 2.28　CHD1_新生児身長（28桁目）
            arrDisitList.Add(5)

            ' 2.29　CHD1_新生児体重（29桁目）
            arrDisitList.Add(4)

            ' 2.30　CHD1_Apgarscore １分値（30桁目）
            arrDisitList.Add(2)

            ' 2.31　CHD1_Apgarscore ５分値（31桁目）
            arrDisitList.Add(2)

            ' 2.32　CHD1_未熟児（32桁目）
            arrDisitList.Add(1)

            ' 2.33　CHD1_奇形（33桁目）
            arrDisitList.Add(1)

            ' 2.34　CHD1_死産（34桁目）
            arrDisitList.Add(1)

            ' 2.35　CHD1_死因パターン１（35桁目）
            arrDisitList.Add(2)

            ' 2.36　CHD1_死因パターン２（36桁目）
            arrDisitList.Add(2)

            ' 2.37　CHD1_死因パターン３（37桁目）
            arrDisitList.Add(2)

            ' 2.38　CHD1_死因パターン４（38桁目）
            arrDisitList.Add(2)

            ' 2.39　CHD1_CHK1(フラグ)（39桁目）
            arrDisitList.Add(1)

            ' 2.40　CHD1_CHK2(フラグ)（40桁目）
            arrDisitList.Add(1)

            ' 2.41　CHD1_CHK3(フラグ)（41桁目）
            arrDisitList.Add(1)

            ' 2.42　CHD1_CHK4(フラグ)（42桁目）
            arrDisitList.Add(1)

            ' 2.43　CHD1_CHK5(フラグ)（43桁目）
            arrDisitList.Add(1)

            ' 2.44　CHD1_備考（44桁目）
            arrDisitList.Add(10)

            ' 2.45　CHD1_流産_死産_取上番号（45桁目）
            arrDisitList.Add(10)

            ' 2.46　CHD1_流産_死産_流産_死産日（46桁目）
            arrDisitList.Add(10)

            ' 2.47　CHD1_流産_死産_流産_死産時間（47桁目）
            arrDisitList.Add(5)

            ' 2.48　CHD1_流産_死産_妊娠月数/週数（48桁目）
            arrDisitList.Add(2)

            ' 2.49　CHD1_流産_死産_流産_死産場所（49桁目）
            arrDisitList.Add(2)

            ' 2.50　CHD1_流産_死産_解剖の有無（50桁目）
            arrDisitList.Add(1)

            ' 2.51　CHD1_流産_死産_解剖番号（51桁目）
            arrDisitList.Add(10)

            ' 2.52　CHD1_流産_死産_人工妊娠中絶の有無（52桁目）
            arrDisitList.Add(1)

            ' 2.53　CHD1_流産_死産_母体の合併症の有無（53桁目）
            arrDisitList.Add(1)

            ' 2.54　CHD1_流産_死産_備考（54桁目）
            arrDisitList.Add(20)

            ' 2.55　分娩CHD2性別コード（55桁目）
            arrDisitList.Add(1)

            ' 2.56　分娩CHD2_分娩日（56桁目）
            arrDisitList.Add(10)

            ' 2.57　分娩CHD2_分娩時間（57桁目）
            arrDisitList.Add(5)

            ' 2.58　分娩CHD2_血液型（58桁目）
            arrDisitList.Add(1)

            ' 2.59　分娩CHD2_Rh血液型不適合（59桁目）
            arrDisitList.Add(1)

            ' 2.60　分娩CHD2_新生児番号（60桁目）
            arrDisitList.Add(10)

            ' 2.61　分娩CHD2_患者番号（61桁目）
            arrDisitList.Add(10)

            ' 2.62　分娩CHD2_新生児身長（62桁目）
            arrDisitList.Add(5)

            ' 2.63　分娩CHD2_新生児体重（63桁目）
            arrDisitList.Add(4)

            ' 2.64　分娩CHD2_Apgarscore １分値（64桁目）
            arrDisitList.Add(2)

            ' 2.65　分娩CHD2_Apgarscore ５分値（65桁目）
            arrDisitList.Add(2)

            ' 2.66　分娩CHD2_未熟児（66桁目）
            arrDisitList.Add(1)

            ' 2.67　分娩CHD2_奇形（67桁目）
            arrDisitList.Add(1)

            ' 2.68　分娩CHD2_死産（68桁目）
            arrDisitList.Add(1)

            ' 2.69　分娩CHD2_死因パターン１（69桁目）
            arrDisitList.Add(2)

            ' 2.70　分娩CHD2_死因パターン２（70桁目）
            arrDisitList.Add(2)

            ' 2.71　分娩CHD2_死因パターン３（71桁目）
            arrDisitList.Add(2)

            ' 2.72　分娩CHD2_死因パターン４（72桁目）
            arrDisitList.Add(2)

            ' 2.73　分娩CHD2_CHK1(フラグ)（73桁目）
            arrDisitList.Add(1)

            ' 2.74　分娩CHD2_CHK2(フラグ)（74桁目）
            arrDisitList.Add(1)

            ' 2.75　分娩CHD2_CHK3(フラグ)（75桁目）
            arrDisitList.Add(1)

            ' 2.76　分娩CHD2_CHK4(フラグ)（76桁目）
            arrDisitList.Add(1)

            ' 2.77　分娩CHD2_CHK5(フラグ)（77桁目）
            arrDisitList.Add(1)

            ' 2.78　分娩CHD2_備考（78桁目）
            arrDisitList.Add(10)

            ' 2.79　分娩CHD2_流産_死産_取上番号（79桁目）
            arrDisitList.Add(10)

            ' 2.80　分娩CHD2_流産_死産_流産_死産日（80桁目）
            arrDisitList.Add(10)

            ' 2.81　分娩CHD2_流産_死産_流産_死産時間（81桁目）
            arrDisitList.Add(5)

            ' 2.82　分娩CHD2_流産_死産_妊娠月数/週数（82桁目）
            arrDisitList.Add(2)

            ' 2.83　分娩CHD2_流産_死産_流産_死産場所（83桁目）
            arrDisitList.Add(2)

            ' 2.84　分娩CHD2_流産_死産_解剖の有無（84桁目）
            arrDisitList.Add(1)

            ' 2.85　分娩CHD2_流産_死産_解剖番号（85桁目）
            arrDisitList.Add(10)

            ' 2.86　分娩CHD2_流産_死産_人工妊娠中絶の有無（86桁目）
            arrDisitList.Add(1)

            ' 2.87　分娩CHD2_流産_死産_母体の合併症の有無（87桁目）
            arrDisitList.Add(1)

            ' 2.88　分娩CHD2_流産_死産_備考（88桁目）
            arrDisitList.Add(20)

            ' 2.89　分娩CHD3性別コード（89桁目）
            arrDisitList.Add(1)

            ' 2.90　分娩CHD3_分娩日（90桁目）
            arrDisitList.Add(10)

            ' 2.91　分娩CHD3_分娩時間（91桁目）
            arrDisitList.Add(5)

            ' 2.92　分娩CHD3_血液型（92桁目）
            arrDisitList.Add(1)

            ' 2.93　分娩CHD3_Rh血液型不適合（93桁目）
            arrDisitList.Add(1)

            ' 2.94　分娩CHD3_新生児番号（94桁目）
            arrDisitList.Add(10)

            ' 2.95　分娩CHD3_患者番号（95桁目）
            arrDisitList.Add(10)

            ' 2.96　分娩CHD3_新生児身長（96桁目）
            arrDisitList.Add(5)

            ' 2.97　分娩CHD3_新生児体重（97桁目）
            arrDisitList.Add(4)

            ' 2.98　分娩CHD3_Apgarscore １分値（98桁目）
            arrDisitList.Add(2)

            ' 2.99　分娩CHD3_Apgarscore ５分値（99桁目）
            arrDisitList.Add(2)

            ' 2.100　分娩CHD3_未熟児（100桁目）
            arrDisitList.Add(1)

            ' 2.101　分娩CHD3_奇形（101桁目）
            arrDisitList.Add(1)

            ' 2.102　分娩CHD3_死産（102桁目）
            arrDisitList.Add(1)

            ' 2.103　分娩CHD3_死因パターン１（103桁目）
            arrDisitList.Add(2)

            ' 2.104　分娩CHD3_死因パターン２（104桁目）
            arrDisitList.Add(2)

            ' 2.105　分娩CHD3_死因パターン３（105桁目）
            arrDisitList.Add(2)

            ' 2.106　分娩CHD3_死因パターン４（106桁目）
            arrDisitList.Add(2)

            ' 2.107　分娩CHD3_CHK1(フラグ)（107桁目）
            arrDisitList.Add(1)

            ' 2.108　分娩CHD3_CHK2(フラグ)（108桁目）
            arrDisitList.Add(1)

            ' 2.109　分娩CHD3_CHK3(フラグ)（109桁目）
            arrDisitList.Add(1)

            ' 2.110　分娩CHD3_CHK4(フラグ)（110桁目）
            arrDisitList.Add(1)

            ' 2.111　分娩CHD3_CHK5(フラグ)（111桁目）
            arrDisitList.Add(1)

            ' 2.112　分娩CHD3_備考（112桁目）
            arrDisitList.Add(10)

            ' 2.113　分娩CHD3_流産_死産_取上番号（113桁目）
            arrDisitList.Add(10)

            ' 2.114　分娩CHD3_流産_死産_流産_死産日（114桁目）
            arrDisitList.Add(10)

            ' 2.115　分娩CHD3_流産_死産_流産_死産時間（115桁目）
            arrDisitList.Add(5)

            ' 2.116　分娩CHD3_流産_死産_妊娠月数/週数（116桁目）
            arrDisitList.Add(2)

            ' 2.117　分娩CHD3_流産_死産_流産_死産場所（117桁目）
            arrDisitList.Add(2)

            ' 2.118　分娩CHD3_流産_死産_解剖の有無（118桁目）
            arrDisitList.Add(1)

            ' 2.119　分娩CHD3_流産_死産_解剖番号（119桁目）
            arrDisitList.Add(10)

            ' 2.120　分娩CHD3_流産_死産_人工妊娠中絶の有無（120桁目）
            arrDisitList.Add(1)

            ' 2.121　分娩CHD3_流産_死産_母体の合併症の有無（121桁目）
            arrDisitList.Add(1)

            ' 2.122　分娩CHD3_流産_死産_備考（122桁目）
            arrDisitList.Add(20)

            arrDisitList.Add(1)

            arrDisitList.Add(1)

            arrDisitList.Add(1)

            ' The caller owns the list, and chkCSV empties it in its Finally.
            Return arrDisitList

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 分娩CSVデータをCLSへ設定（V3)
    ''' </summary>
    ''' <param name="oneCsv">1行分のCSVデータ</param>
    ''' <param name="cliOneCsvData">コンバートしたCsvデータを格納するクラス</param>
    ''' <remarks></remarks>
    Private Sub setV3Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_CB)

        ' Copies a 123-field line by fixed position. The V3 layout has no stature columns, so
        ' after CHD1_NEWBORN_WEIGHT at field 28 every later field sits one to three places before
        ' its V4 position. For example, CHD2_GENDER_CD is field 54 here and 55 in V4, and
        ' CHD3_COMMENT is field 119 here and 122 in V4.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                     "RALMEVO", _
                     Me.GetType.Name, _
                     System.Reflection.MethodBase.GetCurrentMethod.Name, _
                     "システム連携", _
                     "分娩連携", _
                     "【分娩】V3レイアウト変換 Start")

        Try
            ' Clearing first means any property this method does not set keeps its cleared value.
            ' Unlike setV4Cls, values are copied as read, with no NUL replacement or
            ' trailing-space trimming.
            cliOneCsvData.clear()

            ' 2.1　データ種別
            cliOneCsvData.DATA_TYPE = oneCsv(1 - 1)

            ' 2.2　患者番号
            cliOneCsvData.PATIENT_NO = oneCsv(2 - 1)

            ' 2.3　診療科
            cliOneCsvData.DEPT_CD = oneCsv(3 - 1)

            ' 2.4　入院日
            cliOneCsvData.HSP_DT = oneCsv(4 - 1)

            ' 2.5　分娩日
            cliOneCsvData.CB_DT = oneCsv(5 - 1)

            ' 2.6　在胎週数
            cliOneCsvData.GESTATIONAL_WEEK_COUNT = oneCsv(6 - 1)

            ' 2.7　在胎日数
            cliOneCsvData.GESTATIONAL_DAY_COUNT = oneCsv(7 - 1)

            ' 2.8　分娩子数
            cliOneCsvData.CHD_COUNT = oneCsv(8 - 1)

            ' 2.9　分娩場所院内区分
            cliOneCsvData.CB_DIV1 = oneCsv(9 - 1)

            ' 2.10　分娩場所（病院施設）
            cliOneCsvData.CB_DIV2 = oneCsv(10 - 1)

            ' 2.11　分娩法
            cliOneCsvData.CB_DIV3 = oneCsv(11 - 1)

            ' 2.12　死因
            cliOneCsvData.CB_DIV4 = oneCsv(12 - 1)

            ' 2.13　早産
            cliOneCsvData.PREMATURE_BIRTH = oneCsv(13 - 1)

            ' 2.14　流産
            cliOneCsvData.MISCARRIAGE = oneCsv(14 - 1)

            ' 2.15　CB_CHK1(フラグ)
            cliOneCsvData.CB_CHK1 = oneCsv(15 - 1)

            ' 2.16　CB_CHK2(フラグ)
            cliOneCsvData.CB_CHK2 = oneCsv(16 - 1)

            ' 2.17　CB_CHK3(フラグ)
            cliOneCsvData.CB_CHK3 = oneCsv(17 - 1)

            ' 2.18　出血量
            cliOneCsvData.BLEEDING_VOLUME = oneCsv(18 - 1)

            ' 2.19　最終開腹手術及び帝王切開の有無
            cliOneCsvData.CAESAREAN_OPE_CD = oneCsv(19 - 1)

            ' 2.20　備考
            cliOneCsvData.REMARKS = oneCsv(20 - 1)

            ' 2.21　CHD1性別コード
            cliOneCsvData.CHD1_GENDER_CD = oneCsv(21 - 1)

            ' 2.22　CHD1_分娩日
            cliOneCsvData.CHD1_CB_DT = oneCsv(22 - 1)

            ' 2.23　CHD1_分娩時間
            cliOneCsvData.CHD1_CB_TIME = oneCsv(23 - 1)

            ' 2.24　CHD1_血液型
            cliOneCsvData.CHD1_BLOODTYPE_CD = oneCsv(24 - 1)

            ' 2.25　CHD1_Rh血液型不適合
            cliOneCsvData.CHD1_RH_CD = oneCsv(25 - 1)

            ' 2.26　CHD1_新生児番号
            cliOneCsvData.CHD1_NEWBORN_NO = oneCsv(26 - 1)

            ' 2.27　CHD1_患者番号
            cliOneCsvData.CHD1_PATIENT_NO = oneCsv(27 - 1)

            ' 2.28　CHD1_新生児体重
            cliOneCsvData.CHD1_NEWBORN_WEIGHT = oneCsv(28 - 1)

            ' 2.29　CHD1_Apgarscore １分値
            cliOneCsvData.CHD1_APGARSCORE_1MIN = oneCsv(29 - 1)

            ' 2.30　CHD1_Apgarscore ５分値
            cliOneCsvData.CHD1_APGARSCORE_5MIN = oneCsv(30 - 1)

            ' 2.31　CHD1_未熟児
            cliOneCsvData.CHD1_IMMATURE = oneCsv(31 - 1)

            ' 2.32　CHD1_奇形
            cliOneCsvData.CHD1_DEFORMITY = oneCsv(32 - 1)

            ' 2.33　CHD1_死産
            cliOneCsvData.CHD1_SB = oneCsv(33 - 1)

            ' 2.34　CHD1_死因パターン１
            cliOneCsvData.CHD1_CB_DIV3 = oneCsv(34 - 1)

            ' 2.35　CHD1_死因パターン２
            cliOneCsvData.CHD1_CB_DIV4 = oneCsv(35 - 1)

            ' 2.36　CHD1_死因パターン３
            cliOneCsvData.CHD1_CB_DIV5 = oneCsv(36 - 1)

            ' 2.37　CHD1_死因パターン４
            cliOneCsvData.CHD1_CB_DIV6 = oneCsv(37 - 1)

            ' 2.38　CHD1_CHK1(フラグ)
            cliOneCsvData.CHD1_CHK1 = oneCsv(38 - 1)

            ' 2.39　CHD1_CHK2(フラグ)
            cliOneCsvData.CHD1_CHK2 = oneCsv(39 - 1)

            ' 2.40　CHD1_CHK3(フラグ)
            cliOneCsvData.CHD1_CHK3 = oneCsv(40 - 1)

            ' 2.41　CHD1_CHK4(フラグ)
            cliOneCsvData.CHD1_CHK4 = oneCsv(41 - 1)

            ' 2.42　CHD1_CHK5(フラグ)
            cliOneCsvData.CHD1_CHK5 = oneCsv(42 - 1)

            ' 2.43　CHD1_備考
            cliOneCsvData.CHD1_REMARKS = oneCsv(43 - 1)

            ' 2.44　CHD1_流産_死産_取上番号
            cliOneCsvData.CHD1_SB_NO = oneCsv(44 - 1)

            ' 2.45　CHD1_流産_死産_流産_死産日
            cliOneCsvData.CHD1_SB_DT = oneCsv(45 - 1)

            ' 2.46　CHD1_流産_死産_流産_死産時間
            cliOneCsvData.CHD1_SB_TIME = oneCsv(46 - 1)

            ' 2.47　CHD1_流産_死産_妊娠月数/週数
            cliOneCsvData.CHD1_SB_WEEK_COUNT = oneCsv(47 - 1)

            ' 2.48　CHD1_流産_死産_流産_死産場所
            cliOneCsvData.CHD1_SB_LCT_CD = oneCsv(48 - 1)

            ' 2.49　CHD1_流産_死産_解剖の有無
            cliOneCsvData.CHD1_AUTOPSY_CHK = oneCsv(49 - 1)

            ' 2.50　CHD1_流産_死産_解剖番号
            cliOneCsvData.CHD1_AUTOPSY_NO = oneCsv(50 - 1)

            ' 2.51　CHD1_流産_死産_人工妊娠中絶の有無
            cliOneCsvData.CHD1_INDUCED_ABORTION_CHK = oneCsv(51 - 1)

            ' 2.52　CHD1_流産_死産_母体の合併症の有無
            cliOneCsvData.CHD1_MOTHER_CMPC_CHK = oneCsv(52 - 1)

            ' 2.53　CHD1_流産_死産_備考
            cliOneCsvData.CHD1_COMMENT = oneCsv(53 - 1)

            ' 2.54　分娩CHD2性別コード
            cliOneCsvData.CHD2_GENDER_CD = oneCsv(54 - 1)

            ' 2.55　分娩CHD2_分娩日
            cliOneCsvData.CHD2_CB_DT = oneCsv(55 - 1)

            ' 2.56　分娩CHD2_分娩時間
            cliOneCsvData.CHD2_CB_TIME = oneCsv(56 - 1)

            ' 2.57　分娩CHD2_血液型
            cliOneCsvData.CHD2_BLOODTYPE_CD = oneCsv(57 - 1)

            ' 2.58　分娩CHD2_Rh血液型不適合
            cliOneCsvData.CHD2_RH_CD = oneCsv(58 - 1)

            ' 2.59　分娩CHD2_新生児番号
            cliOneCsvData.CHD2_NEWBORN_NO = oneCsv(59 - 1)

            ' 2.60　分娩CHD2_患者番号
            cliOneCsvData.CHD2_PATIENT_NO = oneCsv(60 - 1)

            ' 2.61　分娩CHD2_新生児体重
            cliOneCsvData.CHD2_NEWBORN_WEIGHT = oneCsv(61 - 1)

            ' 2.62　分娩CHD2_Apgarscore １分値
            cliOneCsvData.CHD2_APGARSCORE_1MIN = oneCsv(62 - 1)

            ' 2.63　分娩CHD2_Apgarscore ５分値
            cliOneCsvData.CHD2_APGARSCORE_5MIN = oneCsv(63 - 1)

            ' 2.64　分娩CHD2_未熟児
            cliOneCsvData.CHD2_IMMATURE = oneCsv(64 - 1)

            ' 2.65　分娩CHD2_奇形
            cliOneCsvData.CHD2_DEFORMITY = oneCsv(65 - 1)

            ' 2.66　分娩CHD2_死産
            cliOneCsvData.CHD2_SB = oneCsv(66 - 1)

            ' 2.67　分娩CHD2_死因パターン１
            cliOneCsvData.CHD2_CB_DIV3 = oneCsv(67 - 1)

            ' 2.68　分娩CHD2_死因パターン２
            cliOneCsvData.CHD2_CB_DIV4 = oneCsv(68 - 1)

            ' 2.69　分娩CHD2_死因パターン３
            cliOneCsvData.CHD2_CB_DIV5 = oneCsv(69 - 1)

            ' 2.70　分娩CHD2_死因パターン４
            cliOneCsvData.CHD2_CB_DIV6 = oneCsv(70 - 1)

            ' 2.71　分娩CHD2_CHK1(フラグ)
            cliOneCsvData.CHD2_CHK1 = oneCsv(71 - 1)

            ' 2.72　分娩CHD2_CHK2(フラグ)
            cliOneCsvData.CHD2_CHK2 = oneCsv(72 - 1)

            ' 2.73　分娩CHD2_CHK3(フラグ)
            cliOneCsvData.CHD2_CHK3 = oneCsv(73 - 1)

            ' 2.74　分娩CHD2_CHK4(フラグ)
            cliOneCsvData.CHD2_CHK4 = oneCsv(74 - 1)

            ' 2.75　分娩CHD2_CHK5(フラグ)
            cliOneCsvData.CHD2_CHK5 = oneCsv(75 - 1)

            ' 2.76　分娩CHD2_備考
            cliOneCsvData.CHD2_REMARKS = oneCsv(76 - 1)

            ' 2.77　分娩CHD2_流産_死産_取上番号
            cliOneCsvData.CHD2_SB_NO = oneCsv(77 - 1)

            ' 2.78　分娩CHD2_流産_死産_流産_死産日
            cliOneCsvData.CHD2_SB_DT = oneCsv(78 - 1)

            ' 2.79　分娩CHD2_流産_死産_流産_死産時間
            cliOneCsvData.CHD2_SB_TIME = oneCsv(79 - 1)

            ' 2.80　分娩CHD2_流産_死産_妊娠月数/週数
            cliOneCsvData.CHD2_SB_WEEK_COUNT = oneCsv(80 - 1)

            ' 2.81　分娩CHD2_流産_死産_流産_死産場所
            cliOneCsvData.CHD2_SB_LCT_CD = oneCsv(81 - 1)

            ' 2.82　分娩CHD2_流産_死産_解剖の有無
            cliOneCsvData.CHD2_AUTOPSY_CHK = oneCsv(82 - 1)

            ' 2.83　分娩CHD2_流産_死産_解剖番号
            cliOneCsvData.CHD2_AUTOPSY_NO = oneCsv(83 - 1)

            ' 2.84　分娩CHD2_流産_死産_人工妊娠中絶の有無
            cliOneCsvData.CHD2_INDUCED_ABORTION_CHK = oneCsv(84 - 1)

            ' 2.85　分娩CHD2_流産_死産_母体の合併症の有無
            cliOneCsvData.CHD2_MOTHER_CMPC_CHK = oneCsv(85 - 1)

            ' 2.86　分娩CHD2_流産_死産_備考
            cliOneCsvData.CHD2_COMMENT = oneCsv(86 - 1)

            ' 2.87　分娩CHD3性別コード
            cliOneCsvData.CHD3_GENDER_CD = oneCsv(87 - 1)

            ' 2.88　分娩CHD3_分娩日
            cliOneCsvData.CHD3_CB_DT = oneCsv(88 - 1)

            ' 2.89　分娩CHD3_分娩時間
            cliOneCsvData.CHD3_CB_TIME = oneCsv(89 - 1)

            ' 2.90　分娩CHD3_血液型
            cliOneCsvData.CHD3_BLOODTYPE_CD = oneCsv(90 - 1)

            ' 2.91　分娩CHD3_Rh血液型不適合
            cliOneCsvData.CHD3_RH_CD = oneCsv(91 - 1)

            ' 2.92　分娩CHD3_新生児番号
            cliOneCsvData.CHD3_NEWBORN_NO = oneCsv(92 - 1)

            ' 2.93　分娩CHD3_患者番号
            cliOneCsvData.CHD3_PATIENT_NO = oneCsv(93 - 1)

            ' 2.94　分娩CHD3_新生児体重
            cliOneCsvData.CHD3_NEWBORN_WEIGHT = oneCsv(94 - 1)

            ' 2.95　分娩CHD3_Apgarscore １分値
            cliOneCsvData.CHD3_APGARSCORE_1MIN = oneCsv(95 - 1)

            ' 2.96　分娩CHD3_Apgarscore ５分値
            cliOneCsvData.CHD3_APGARSCORE_5MIN = oneCsv(96 - 1)

            ' 2.97　分娩CHD3_未熟児
            cliOneCsvData.CHD3_IMMATURE = oneCsv(97 - 1)

            ' 2.98　分娩CHD3_奇形
            cliOneCsvData.CHD3_DEFORMITY = oneCsv(98 - 1)

            ' 2.99　分娩CHD3_死産
            cliOneCsvData.CHD3_SB = oneCsv(99 - 1)

            ' 2.100　分娩CHD3_死因パターン１
            cliOneCsvData.CHD3_CB_DIV3 = oneCsv(100 - 1)

            ' 2.101　分娩CHD3_死因パターン２
            cliOneCsvData.CHD3_CB_DIV4 = oneCsv(101 - 1)

            ' 2.102　分娩CHD3_死因パターン３
            cliOneCsvData.CHD3_CB_DIV5 = oneCsv(102 - 1)

            ' 2.103　分娩CHD3_死因パターン４
            cliOneCsvData.CHD3_CB_DIV6 = oneCsv(103 - 1)

            ' 2.104　分娩CHD3_CHK1(フラグ)
            cliOneCsvData.CHD3_CHK1 = oneCsv(104 - 1)

            ' 2.105　分娩CHD3_CHK2(フラグ)
            cliOneCsvData.CHD3_CHK2 = oneCsv(105 - 1)

            ' 2.106　分娩CHD3_CHK3(フラグ)
            cliOneCsvData.CHD3_CHK3 = oneCsv(106 - 1)

            ' 2.107　分娩CHD3_CHK4(フラグ)
            cliOneCsvData.CHD3_CHK4 = oneCsv(107 - 1)

            ' 2.108　分娩CHD3_CHK5(フラグ)
            cliOneCsvData.CHD3_CHK5 = oneCsv(108 - 1)

            ' 2.109　分娩CHD3_備考
            cliOneCsvData.CHD3_REMARKS = oneCsv(109 - 1)

            ' 2.110　分娩CHD3_流産_死産_取上番号
            cliOneCsvData.CHD3_SB_NO = oneCsv(110 - 1)

            ' 2.111　分娩CHD3_流産_死産_流産_死産日
            cliOneCsvData.CHD3_SB_DT = oneCsv(111 - 1)

            ' 2.112　分娩CHD3_流産_死産_流産_死産時間
            cliOneCsvData.CHD3_SB_TIME = oneCsv(112 - 1)

            ' 2.113　分娩CHD3_流産_死産_妊娠月数/週数
            cliOneCsvData.CHD3_SB_WEEK_COUNT = oneCsv(113 - 1)

            ' 2.114　分娩CHD3_流産_死産_流産_死産場所
            cliOneCsvData.CHD3_SB_LCT_CD = oneCsv(114 - 1)

            ' 2.115　分娩CHD3_流産_死産_解剖の有無
            cliOneCsvData.CHD3_AUTOPSY_CHK = oneCsv(115 - 1)

            ' 2.116　分娩CHD3_流産_死産_解剖番号
            cliOneCsvData.CHD3_AUTOPSY_NO = oneCsv(116 - 1)

            ' 2.117　分娩CHD3_流産_死産_人工妊娠中絶の有無
            cliOneCsvData.CHD3_INDUCED_ABORTION_CHK = oneCsv(117 - 1)

            ' 2.118　分娩CHD3_流産_死産_母体の合併症の有無
            cliOneCsvData.CHD3_MOTHER_CMPC_CHK = oneCsv(118 - 1)

            ' 2.119　分娩CHD3_流産_死産_備考
            cliOneCsvData.CHD3_COMMENT = oneCsv(119 - 1)

            ' 分娩連携処理の分娩子情報の値が全角"０"になっている(2015/01/06)
            ' 2.120　CHD1　新生児身長
            cliOneCsvData.CHD1_NEWBORN_STATURE = String.Empty

            ' 2.121　CHD2　新生児身長
            cliOneCsvData.CHD2_NEWBORN_STATURE = String.Empty

            ' 2.122　CHD3　新生児身長
            cliOneCsvData.CHD3_NEWBORN_STATURE = String.Empty


        Catch ex As Exception

            ' runProc calls this method only for arrays of 123 fields, so every index up to the
            ' 119th field read here exists.
            Throw

        End Try


    End Sub

    ''' <summary>
    ''' 分娩CSVデータをCLSへ設定（V4)
    ''' </summary>
    ''' <param name="oneCsv">1行分のCSVデータ</param>
    ''' <param name="cliOneCsvData">コンバートしたCsvデータを格納するクラス</param>
    ''' <remarks></remarks>
    Private Sub setV4Cls(ByVal oneCsv() As String, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_CB)

        ' Copies a 125-field line by fixed position after cleaning every field. Field n of the
        ' line goes to the property whose comment carries number n, which is also the order chkCSV
        ' and setInputDisit use.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                     "RALMEVO", _
                     Me.GetType.Name, _
                     System.Reflection.MethodBase.GetCurrentMethod.Name, _
                     "システム連携", _
                     "分娩連携", _
                     "【分娩】V4レイアウト変換 Start")

        Try

            Dim i As Integer

            ' The cleanup covers every field, including the three after the 122nd that are never
            ' copied.
            For i = 0 To UBound(oneCsv)
                ' NUL characters become spaces first, so that RTrim, which removes only trailing
                ' spaces, also strips NUL padding at the end of a field. For example, "ABC"
                ' followed by two NULs becomes "ABC" plus two spaces, then "ABC"; a NUL in the
                ' middle remains as a space.
                oneCsv(i) = oneCsv(i).Replace(ChrW(0), " "c)
                ' Only trailing padding is removed. Leading spaces stay in the value and reach the
                ' checks and the log unchanged.
                oneCsv(i) = RTrim(oneCsv(i))
            Next

            ' The cleaned values were written back into the array passed in, so the caller's
            ' oneCsvData also holds trimmed text after this call.
            cliOneCsvData.clear()

            ' 2.1　データ種別
            cliOneCsvData.DATA_TYPE = oneCsv(1 - 1)

            ' 2.2　患者番号
            cliOneCsvData.PATIENT_NO = oneCsv(2 - 1)

            ' 2.3　診療科
            cliOneCsvData.DEPT_CD = oneCsv(3 - 1)

            ' 2.4　入院日
            cliOneCsvData.HSP_DT = oneCsv(4 - 1)

            ' 2.5　分娩日
            cliOneCsvData.CB_DT = oneCsv(5 - 1)

            ' 2.6　在胎週数
            cliOneCsvData.GESTATIONAL_WEEK_COUNT = oneCsv(6 - 1)

            ' 2.7　在胎日数
            cliOneCsvData.GESTATIONAL_DAY_COUNT = oneCsv(7 - 1)

            ' 2.8　分娩子数
            cliOneCsvData.CHD_COUNT = oneCsv(8 - 1)

            ' 2.9　分娩場所院内区分
            cliOneCsvData.CB_DIV1 = oneCsv(9 - 1)

            ' 2.10　分娩場所（病院施設）
            cliOneCsvData.CB_DIV2 = oneCsv(10 - 1)

            ' 2.11　分娩法
            cliOneCsvData.CB_DIV3 = oneCsv(11 - 1)

            ' 2.12　死因
            cliOneCsvData.CB_DIV4 = oneCsv(12 - 1)

            ' 2.13　早産
            cliOneCsvData.PREMATURE_BIRTH = oneCsv(13 - 1)

            ' 2.14　流産
            cliOneCsvData.MISCARRIAGE = oneCsv(14 - 1)

            ' 2.15　CB_CHK1(フラグ)
            cliOneCsvData.CB_CHK1 = oneCsv(15 - 1)

            ' 2.16　CB_CHK2(フラグ)
            cliOneCsvData.CB_CHK2 = oneCsv(16 - 1)

            ' 2.17　CB_CHK3(フラグ)
            cliOneCsvData.CB_CHK3 = oneCsv(17 - 1)

            ' 2.18　出血量
            cliOneCsvData.BLEEDING_VOLUME = oneCsv(18 - 1)

            ' 2.19　最終開腹手術及び帝王切開の有無
            cliOneCsvData.CAESAREAN_OPE_CD = oneCsv(19 - 1)

            ' 2.20　備考
            cliOneCsvData.REMARKS = oneCsv(20 - 1)

            ' 2.21　CHD1性別コード
            cliOneCsvData.CHD1_GENDER_CD = oneCsv(21 - 1)

            ' 2.22　CHD1_分娩日
            cliOneCsvData.CHD1_CB_DT = oneCsv(22 - 1)

            ' 2.23　CHD1_分娩時間
            cliOneCsvData.CHD1_CB_TIME = oneCsv(23 - 1)

            ' 2.24　CHD1_血液型
            cliOneCsvData.CHD1_BLOODTYPE_CD = oneCsv(24 - 1)

            ' 2.25　CHD1_Rh血液型不適合
            cliOneCsvData.CHD1_RH_CD = oneCsv(25 - 1)

            ' 2.26　CHD1_新生児番号
            cliOneCsvData.CHD1_NEWBORN_NO = oneCsv(26 - 1)

            ' 2.27　CHD1_患者番号
            cliOneCsvData.CHD1_PATIENT_NO = oneCsv(27 - 1)

            ' 2.28　CHD1_新生児身長
            cliOneCsvData.CHD1_NEWBORN_STATURE = oneCsv(28 - 1)

            ' 2.29　CHD1_新生児体重
            cliOneCsvData.CHD1_NEWBORN_WEIGHT = oneCsv(29 - 1)

            ' 2.30　CHD1_Apgarscore １分値
            cliOneCsvData.CHD1_APGARSCORE_1MIN = oneCsv(30 - 1)

            ' 2.31　CHD1_Apgarscore ５分値
            cliOneCsvData.CHD1_APGARSCORE_5MIN = oneCsv(31 - 1)

            ' 2.32　CHD1_未熟児
            cliOneCsvData.CHD1_IMMATURE = oneCsv(32 - 1)

            ' 2.33　CHD1_奇形
            cliOneCsvData.CHD1_DEFORMITY = oneCsv(33 - 1)

            ' 2.34　CHD1_死産
            cliOneCsvData.CHD1_SB = oneCsv(34 - 1)

            ' 2.35　CHD1_死因パターン１
            cliOneCsvData.CHD1_CB_DIV3 = oneCsv(35 - 1)

            ' 2.36　CHD1_死因パターン２
            cliOneCsvData.CHD1_CB_DIV4 = oneCsv(36 - 1)

            ' 2.37　CHD1_死因パターン３
            cliOneCsvData.CHD1_CB_DIV5 = oneCsv(37 - 1)

            ' 2.38　CHD1_死因パターン４
            cliOneCsvData.CHD1_CB_DIV6 = oneCsv(38 - 1)

            ' 2.39　CHD1_CHK1(フラグ)
            cliOneCsvData.CHD1_CHK1 = oneCsv(39 - 1)

            ' 2.40　CHD1_CHK2(フラグ)
            cliOneCsvData.CHD1_CHK2 = oneCsv(40 - 1)

            ' 2.41　CHD1_CHK3(フラグ)
            cliOneCsvData.CHD1_CHK3 = oneCsv(41 - 1)

            ' 2.42　CHD1_CHK4(フラグ)
            cliOneCsvData.CHD1_CHK4 = oneCsv(42 - 1)

            ' 2.43　CHD1_CHK5(フラグ)
            cliOneCsvData.CHD1_CHK5 = oneCsv(43 - 1)

            ' 2.44　CHD1_備考
            cliOneCsvData.CHD1_REMARKS = oneCsv(44 - 1)

            ' 2.45　CHD1_流産_死産_取上番号
            cliOneCsvData.CHD1_SB_NO = oneCsv(45 - 1)

            ' 2.46　CHD1_流産_死産_流産_死産日
            cliOneCsvData.CHD1_SB_DT = oneCsv(46 - 1)

            ' 2.47　CHD1_流産_死産_流産_死産時間
            cliOneCsvData.CHD1_SB_TIME = oneCsv(47 - 1)

            ' 2.48　CHD1_流産_死産_妊娠月数/週数
            cliOneCsvData.CHD1_SB_WEEK_COUNT = oneCsv(48 - 1)

            ' 2.49　CHD1_流産_死産_流産_死産場所
            cliOneCsvData.CHD1_SB_LCT_CD = oneCsv(49 - 1)

            ' 2.50　CHD1_流産_死産_解剖の有無
            cliOneCsvData.CHD1_AUTOPSY_CHK = oneCsv(50 - 1)

            ' 2.51　CHD1_流産_死産_解剖番号
            cliOneCsvData.CHD1_AUTOPSY_NO = oneCsv(51 - 1)

            ' 2.52　CHD1_流産_死産_人工妊娠中絶の有無
            cliOneCsvData.CHD1_INDUCED_ABORTION_CHK = oneCsv(52 - 1)

            ' 2.53　CHD1_流産_死産_母体の合併症の有無
            cliOneCsvData.CHD1_MOTHER_CMPC_CHK = oneCsv(53 - 1)

            ' 2.54　CHD1_流産_死産_備考
            cliOneCsvData.CHD1_COMMENT = oneCsv(54 - 1)

            ' 2.55　分娩CHD2性別コード
            cliOneCsvData.CHD2_GENDER_CD = oneCsv(55 - 1)

            ' 2.56　分娩CHD2_分娩日
            cliOneCsvData.CHD2_CB_DT = oneCsv(56 - 1)

            ' 2.57　分娩CHD2_分娩時間
            cliOneCsvData.CHD2_CB_TIME = oneCsv(57 - 1)

            ' 2.58　分娩CHD2_血液型
            cliOneCsvData.CHD2_BLOODTYPE_CD = oneCsv(58 - 1)

            ' 2.59　分娩CHD2_Rh血液型不適合
            cliOneCsvData.CHD2_RH_CD = oneCsv(59 - 1)

            ' 2.60　分娩CHD2_新生児番号
            cliOneCsvData.CHD2_NEWBORN_NO = oneCsv(60 - 1)

            ' 2.61　分娩CHD2_患者番号
            cliOneCsvData.CHD2_PATIENT_NO = oneCsv(61 - 1)

            ' 2.62　分娩CHD2_新生児身長
            cliOneCsvData.CHD2_NEWBORN_STATURE = oneCsv(62 - 1)

            ' 2.63　分娩CHD2_新生児体重
            cliOneCsvData.CHD2_NEWBORN_WEIGHT = oneCsv(63 - 1)

            ' 2.64　分娩CHD2_Apgarscore １分値
            cliOneCsvData.CHD2_APGARSCORE_1MIN = oneCsv(64 - 1)

            ' 2.65　分娩CHD2_Apgarscore ５分値
            cliOneCsvData.CHD2_APGARSCORE_5MIN = oneCsv(65 - 1)

            ' 2.66　分娩CHD2_未熟児
            cliOneCsvData.CHD2_IMMATURE = oneCsv(66 - 1)

            ' 2.67　分娩CHD2_奇形
            cliOneCsvData.CHD2_DEFORMITY = oneCsv(67 - 1)

            ' 2.68　分娩CHD2_死産
            cliOneCsvData.CHD2_SB = oneCsv(68 - 1)

            ' 2.69　分娩CHD2_死因パターン１
            cliOneCsvData.CHD2_CB_DIV3 = oneCsv(69 - 1)

            ' 2.70　分娩CHD2_死因パターン２
            cliOneCsvData.CHD2_CB_DIV4 = oneCsv(70 - 1)

            ' 2.71　分娩CHD2_死因パターン３
            cliOneCsvData.CHD2_CB_DIV5 = oneCsv(71 - 1)

            ' 2.72　分娩CHD2_死因パターン４
            cliOneCsvData.CHD2_CB_DIV6 = oneCsv(72 - 1)

            ' 2.73　分娩CHD2_CHK1(フラグ)
            cliOneCsvData.CHD2_CHK1 = oneCsv(73 - 1)

            ' 2.74　分娩CHD2_CHK2(フラグ)
            cliOneCsvData.CHD2_CHK2 = oneCsv(74 - 1)

            ' 2.75　分娩CHD2_CHK3(フラグ)
            cliOneCsvData.CHD2_CHK3 = oneCsv(75 - 1)

            ' 2.76　分娩CHD2_CHK4(フラグ)
            cliOneCsvData.CHD2_CHK4 = oneCsv(76 - 1)

            ' 2.77　分娩CHD2_CHK5(フラグ)
            cliOneCsvData.CHD2_CHK5 = oneCsv(77 - 1)

            ' 2.78　分娩CHD2_備考
            cliOneCsvData.CHD2_REMARKS = oneCsv(78 - 1)

            ' 2.79　分娩CHD2_流産_死産_取上番号
            cliOneCsvData.CHD2_SB_NO = oneCsv(79 - 1)

            ' 2.80　分娩CHD2_流産_死産_流産_死産日
            cliOneCsvData.CHD2_SB_DT = oneCsv(80 - 1)

            ' 2.81　分娩CHD2_流産_死産_流産_死産時間
            cliOneCsvData.CHD2_SB_TIME = oneCsv(81 - 1)

            ' 2.82　分娩CHD2_流産_死産_妊娠月数/週数
            cliOneCsvData.CHD2_SB_WEEK_COUNT = oneCsv(82 - 1)

            ' 2.83　分娩CHD2_流産_死産_流産_死産場所
            cliOneCsvData.CHD2_SB_LCT_CD = oneCsv(83 - 1)

            ' 2.84　分娩CHD2_流産_死産_解剖の有無
            cliOneCsvData.CHD2_AUTOPSY_CHK = oneCsv(84 - 1)

            ' 2.85　分娩CHD2_流産_死産_解剖番号
            cliOneCsvData.CHD2_AUTOPSY_NO = oneCsv(85 - 1)

            ' 2.86　分娩CHD2_流産_死産_人工妊娠中絶の有無
            cliOneCsvData.CHD2_INDUCED_ABORTION_CHK = oneCsv(86 - 1)

            ' 2.87　分娩CHD2_流産_死産_母体の合併症の有無
            cliOneCsvData.CHD2_MOTHER_CMPC_CHK = oneCsv(87 - 1)

            ' 2.88　分娩CHD2_流産_死産_備考
            cliOneCsvData.CHD2_COMMENT = oneCsv(88 - 1)

            ' 2.89　分娩CHD3性別コード
            cliOneCsvData.CHD3_GENDER_CD = oneCsv(89 - 1)

            ' 2.90　分娩CHD3_分娩日
            cliOneCsvData.CHD3_CB_DT = oneCsv(90 - 1)

            ' 2.91　分娩CHD3_分娩時間
            cliOneCsvData.CHD3_CB_TIME = oneCsv(91 - 1)

            ' 2.92　分娩CHD3_血液型
            cliOneCsvData.CHD3_BLOODTYPE_CD = oneCsv(92 - 1)

            ' 2.93　分娩CHD3_Rh血液型不適合
            cliOneCsvData.CHD3_RH_CD = oneCsv(93 - 1)

            ' 2.94　分娩CHD3_新生児番号
            cliOneCsvData.CHD3_NEWBORN_NO = oneCsv(94 - 1)

            ' 2.95　分娩CHD3_患者番号
            cliOneCsvData.CHD3_PATIENT_NO = oneCsv(95 - 1)

            ' 2.96　分娩CHD3_新生児身長
            cliOneCsvData.CHD3_NEWBORN_STATURE = oneCsv(96 - 1)

            ' 2.97　分娩CHD3_新生児体重
            cliOneCsvData.CHD3_NEWBORN_WEIGHT = oneCsv(97 - 1)

            ' 2.98　分娩CHD3_Apgarscore １分値
            cliOneCsvData.CHD3_APGARSCORE_1MIN = oneCsv(98 - 1)

            ' 2.99　分娩CHD3_Apgarscore ５分値
            cliOneCsvData.CHD3_APGARSCORE_5MIN = oneCsv(99 - 1)

            ' 2.100　分娩CHD3_未熟児
            cliOneCsvData.CHD3_IMMATURE = oneCsv(100 - 1)

            ' 2.101　分娩CHD3_奇形
            cliOneCsvData.CHD3_DEFORMITY = oneCsv(101 - 1)

            ' 2.102　分娩CHD3_死産
            cliOneCsvData.CHD3_SB = oneCsv(102 - 1)

            ' 2.103　分娩CHD3_死因パターン１
            cliOneCsvData.CHD3_CB_DIV3 = oneCsv(103 - 1)

            ' 2.104　分娩CHD3_死因パターン２
            cliOneCsvData.CHD3_CB_DIV4 = oneCsv(104 - 1)

            ' 2.105　分娩CHD3_死因パターン３
            cliOneCsvData.CHD3_CB_DIV5 = oneCsv(105 - 1)

            ' 2.106　分娩CHD3_死因パターン４
            cliOneCsvData.CHD3_CB_DIV6 = oneCsv(106 - 1)

            ' 2.107　分娩CHD3_CHK1(フラグ)
            cliOneCsvData.CHD3_CHK1 = oneCsv(107 - 1)

            ' 2.108　分娩CHD3_CHK2(フラグ)
            cliOneCsvData.CHD3_CHK2 = oneCsv(108 - 1)

            ' 2.109　分娩CHD3_CHK3(フラグ)
            cliOneCsvData.CHD3_CHK3 = oneCsv(109 - 1)

            ' 2.110　分娩CHD3_CHK4(フラグ)
            cliOneCsvData.CHD3_CHK4 = oneCsv(110 - 1)

            ' 2.111　分娩CHD3_CHK5(フラグ)
            cliOneCsvData.CHD3_CHK5 = oneCsv(111 - 1)

            ' 2.112　分娩CHD3_備考
            cliOneCsvData.CHD3_REMARKS = oneCsv(112 - 1)

            ' 2.113　分娩CHD3_流産_死産_取上番号
            cliOneCsvData.CHD3_SB_NO = oneCsv(113 - 1)

            ' 2.114　分娩CHD3_流産_死産_流産_死産日
            cliOneCsvData.CHD3_SB_DT = oneCsv(114 - 1)

            ' 2.115　分娩CHD3_流産_死産_流産_死産時間
            cliOneCsvData.CHD3_SB_TIME = oneCsv(115 - 1)

            ' 2.116　分娩CHD3_流産_死産_妊娠月数/週数
            cliOneCsvData.CHD3_SB_WEEK_COUNT = oneCsv(116 - 1)

            ' 2.117　分娩CHD3_流産_死産_流産_死産場所
            cliOneCsvData.CHD3_SB_LCT_CD = oneCsv(117 - 1)

            ' 2.118　分娩CHD3_流産_死産_解剖の有無
            cliOneCsvData.CHD3_AUTOPSY_CHK = oneCsv(118 - 1)

            ' 2.119　分娩CHD3_流産_死産_解剖番号
            cliOneCsvData.CHD3_AUTOPSY_NO = oneCsv(119 - 1)

            ' 2.120　分娩CHD3_流産_死産_人工妊娠中絶の有無
            cliOneCsvData.CHD3_INDUCED_ABORTION_CHK = oneCsv(120 - 1)

            ' 2.121　分娩CHD3_流産_死産_母体の合併症の有無
            cliOneCsvData.CHD3_MOTHER_CMPC_CHK = oneCsv(121 - 1)

            ' 2.122　分娩CHD3_流産_死産_備考
            cliOneCsvData.CHD3_COMMENT = oneCsv(122 - 1)


        Catch ex As Exception

            ' runProc calls this method only for arrays of 125 fields, so every index read here
            ' exists.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 分娩日が登録可能範囲かチェック
    ''' </summary>
    ''' <param name="pDb">データベースクラスInstance</param>
    ''' <param name="sDate">登録する分娩日付</param>
    ''' <returns>True:登録可能,False:登録不可能</returns>
    ''' <remarks></remarks>
    Private Function chkStartDate(ByVal pDb As clsDB, _
                                  ByVal patientNo As String, _
                                  ByVal hspHistoryNo As String, _
                                  ByVal chNo As String, _
                                  ByVal sDate As String) As Boolean

        ' Returns False only when a stay date was found and a comparison with it failed. A
        ' non-date sDate, a missing row, empty stay dates or an ENV_00022 setting matching neither
        ' choice all give True.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                     "RALMEVO", _
                     Me.GetType.Name, _
                     System.Reflection.MethodBase.GetCurrentMethod.Name, _
                     "システム連携", _
                     "分娩連携", _
                     "【分娩】分娩日が登録可能範囲かチェック Start")

        ' Both stay dates stay empty unless a row is found, and an empty date switches off its own
        ' comparison.
        Dim hspDt As String = String.Empty
        Dim outHspDt As String = String.Empty

        Try

            ' 分娩日が日付でない場合はチェックしない
            If Not IsDate(sDate) Then Return True

            ' 環境設定2.0対応 2014/02/13
            'get Lorriria_ch or Lorriria_hsp

            If (clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00022) = CStr(Enum_EnvVal22.LorririaCh)) Then

                ' Env22_LorririaSystemVer decides which table holds the stay dates. One choice is
                ' LORRIRIA_CH, matched down to CH_NO and using START_DT and END_DT. The other is
                ' LORRIRIA_HSP, matched by history number only and using HSP_DT and OUT_HSP_DT.
                ' With any other setting no query runs.
                With pDb
                    ' Matched on the full department-history key handed over by setData. Only
                    ' START_DT and END_DT of the first row feed the comparison below.
                    .setSQLDa(" SELECT " + _
                            " PATIENT_NO" + _
                            ",HSP_HISTORY_NO" + _
                            ",CH_NO" + _
                            ",BYOREKI_NO" + _
                            ",DEPT_CD" + _
                            ",WARD_CD" + _
                            ",DOCTOR_CD" + _
                            ",HSP_FLG" + _
                            ",OUT_HSP_FLG" + _
                            ",MAIN_DPM_FLG" + _
                            ",ZIP_CD" + _
                            ",AREA_CD" + _
                            ",ADDRESS_NM" + _
                            ",TELNUMBER" + _
                            ",READMISSION_FLG" + _
                            ",HSP_AIM_CD" + _
                            ",HSP_FORM_CD" + _
                            ",INTRODUCED_CD" + _
                            ",INTRODUCED_NM" + _
                            ",INTRODUCED_DOCTOR_NM" + _
                            ",INTRODUCED_REMARKS" + _
                            ",REFERENCE_CD" + _
                            ",REFERENCE_NM" + _
                            ",REFERENCE_DOCTOR_NM" + _
                            ",REFERENCE_REMARKS" + _
                            ",START_CNL_CD" + _
                            ",START_DT" + _
                            ",START_TIME" + _
                            ",START_AGE" + _
                            ",START_MONTH_AGE" + _
                            ",START_DAY_AGE" + _
                            ",END_DT" + _
                            ",END_TIME" + _
                            ",END_AGE" + _
                            ",END_MONTH_AGE" + _
                            ",END_DAY_AGE" + _
                            ",HSP_DAYS" + _
                            ",END_CNL_CD" + _
                            ",END_OUTCOME_CD" + _
                            ",STATURE" + _
                            ",WEIGHT" + _
                            ",INSURANCE_CD1" + _
                            ",INSURANCE_CD2" + _
                            ",INSURANCE_CD3" + _
                            ",CURRENT_JOB_CD" + _
                            ",FIRST_DIAGNOSIS_DT" + _
                            ",OTHER_DEPT_CHK" + _
                            ",BLOOD_TRAN_CHK" + _
                            ",OPE_CHK" + _
                            ",DPC_CD" + _
                            ",TOTAL_MED_COST" + _
                            ",INFECTION1" + _
                            ",INFECTION2" + _
                            ",INFECTION3" + _
                            ",INFECTION4" + _
                            ",INFECTION5" + _
                            ",INFECTION6" + _
                            ",OTHER_INFECTION" + _
                            ",ALLERGY1" + _
                            ",ALLERGY2" + _
                            ",ALLERGY3" + _
                            ",ALLERGY4" + _
                            ",ALLERGY5" + _
                            ",ALLERGY6" + _
                            ",OTHER_ALLERGY" + _
                            ",LAST_OUT_HSP_DT" + _
                            ",LAST_SELF_OTHER_HSP_DIV" + _
                            ",COMMENT" + _
                            ",EXCLUDE_STATISTICS_FLG" + _
                            ",REG_STATUS_CD" + _
                            ",REG_FINISHED_DT" + _
                            ",REG_PERSON_CD" + _
                            ",DISEASE_COUNT" + _
                            ",OPE_COUNT" + _
                            ",CARE_COUNT" + _
                            ",TEST_COUNT" + _
                            ",ASST_ITM1_COUNT" + _
                            ",ASST_ITM2_COUNT" + _
                            ",CB_COUNT" + _
                            ",EMERGENCY_COUNT" + _
                            ",OTHER_DEPT_COUNT" + _
                            ",MED_COST_COUNT" + _
                            ",HOUSEHOLDER_NM" + _
                            ",RELATION_CD" + _
                            ",TAKE_AMBULANCE_CHK" + _
                            ",PLAN_EMERGENCY_CD" + _
                            ",CLINICAL_TRIAL_CHK" + _
                            ",CNR_REG_COUNT" + _
                            ",CNR_REG_EXPECTED_COUNT" + _
                            ",SAME_DISEASE_LAST_HSP_DT" + _
                            ",REMARKS" + _
                            ",HSP_INFECTION_CHK" + _
                            ",DISEASE_READMISSION_FLG" + _
                            ",PATH_COUNT" + _
                            ",PAST_JOB_CD" + _
                            ",LIVE_TOGETHER_STATE_CD" + _
                            ",INTRODUCTION_CHK" + _
                            ",TIME_OUT_FLG" + _
                            ",DATA_CAPTURE_DT" + _
                            ",NEW_REG_DT" + _
                            ",LASTUPDUSER_CD" + _
                            ",LASTUPD_DT" + _
                            " FROM " + _
                            " LORRIRIA_CH " + _
                            " WHERE " + _
                            "     PATIENT_NO              = @PATIENT_NO AND " + _
                            "LORRIRIA_CH.HSP_HISTORY_NO   = @HSP_HISTORY_NO AND " + _
                            "LORRIRIA_CH.CH_NO            = @CH_NO", False)

                    ' The history and department numbers arrive as text taken from the history row
                    ' and are bound here as integers.
                    .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    .setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)

                    .setValDa("@PATIENT_NO", patientNo)
                    .setValDa("@HSP_HISTORY_NO", hspHistoryNo)
                    .setValDa("@CH_NO", chNo)

                    Using dt As New DataTable

                        .execQueryDa(dt)

                        ' With no matching row both dates stay empty and the method ends with
                        ' True.
                        If dt.Rows.Count > 0 Then

                            '  入院日と退院日を取得
                            hspDt = dt.Rows(0)("START_DT").ToString()
                            ' A null END_DT gives an empty string, so only the admission
                            ' comparison applies.
                            outHspDt = dt.Rows(0)("END_DT").ToString()

                        End If

                    End Using
                End With

            ElseIf (clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00022) = CStr(Enum_EnvVal22.LorririaHsp)) Then

                ' LORRIRIA_HSP has no CH_NO. Every department history within the same stay is
                ' therefore checked against the same admission and discharge dates.
                With pDb
                    ' Matched by patient and history number only. Several department histories of
                    ' one stay therefore share the same admission and discharge dates here.
                    .setSQLDa(" SELECT " + _
                        " PATIENT_NO" + _
                        ",HSP_HISTORY_NO" + _
                        ",BYOREKI_NO" + _
                        ",DEPT_CD" + _
                        ",WARD_CD" + _
                        ",DOCTOR_CD" + _
                        ",HSP_CNL_CD" + _
                        ",READMISSION_FLG" + _
                        ",HSP_AIM_CD" + _
                        ",HSP_FORM_CD" + _
                        ",HSP_DT" + _
                        ",HSP_TIME" + _
                        ",HSP_AGE" + _
                        ",HSP_MONTH_AGE" + _
                        ",HSP_DAY_AGE" + _
                        ",OUT_HSP_DT" + _
                        ",OUT_HSP_TIME" + _
                        ",OUT_HSP_AGE" + _
                        ",OUT_HSP_MONTH_AGE" + _
                        ",OUT_HSP_DAY_AGE" + _
                        ",OUT_HSP_CNL_CD" + _
                        ",OUT_HSP_OUTCOME_CD" + _
                        ",HSP_DAYS" + _
                        ",CHANGE_DEPT_CHK" + _
                        ",HOLD_DEPT_CHK" + _
                        ",TAKE_AMBULANCE_CHK" + _
                        ",PLAN_EMERGENCY_CD" + _
                        ",CLINICAL_TRIAL_CHK" + _
                        ",LAST_SELF_OTHER_HSP_DIV" + _
                        ",LAST_OUT_HSP_DT" + _
                        ",DPC_NO" + _
                        ",TOTAL_MED_COST" + _
                        ",MED_COST_COUNT" + _
                        ",EXCLUDE_STATISTICS_FLG" + _
                        ",SAME_DISEASE_LAST_HSP_DT" + _
                        ",REMARKS" + _
                        ",HSP_INFECTION_CHK" + _
                        ",HSP_FREEITEM1" + _
                        ",HSP_FREEITEM2" + _
                        ",HSP_FREEITEM3" + _
                        ",HSP_FREEITEM4" + _
                        ",HSP_FREEITEM5" + _
                        ",HSP_FREEITEM6" + _
                        ",DISEASE_READMISSION_FLG" + _
                        ",STATURE" + _
                        ",WEIGHT" + _
                        ",TIME_OUT_FLG" + _
                        ",DATA_CAPTURE_DT" + _
                        ",NEW_REG_DT" + _
                        ",LASTUPDUSER_CD" + _
                        ",LASTUPD_DT" + _
                        " FROM " + _
                        " LORRIRIA_HSP " + _
                        " WHERE " + _
                        "     PATIENT_NO              = @PATIENT_NO AND " + _
                        "LORRIRIA_HSP.HSP_HISTORY_NO  = @HSP_HISTORY_NO", False)

                    ' The same binding as the LORRIRIA_CH query, minus CH_NO.
                    .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)

                    .setValDa("@PATIENT_NO", patientNo)
                    .setValDa("@HSP_HISTORY_NO", hspHistoryNo)

                    Using dt As New DataTable

                        .execQueryDa(dt)

                        If dt.Rows.Count > 0 Then

                            ' 入院日と退院日を取得
                            hspDt = dt.Rows(0)("HSP_DT").ToString()
                            ' A null OUT_HSP_DT gives an empty string and skips the discharge
                            ' comparison.
                            outHspDt = dt.Rows(0)("OUT_HSP_DT").ToString()

                        End If

                    End Using
                End With

            End If

            ' 入院日が設定されていれば入院日と比較
            If Not String.IsNullOrEmpty(hspDt) Then
                ' The admission test runs first. When it fails, the discharge date is never
                ' compared.
                If dateCompare(hspDt, sDate) > 0 Then
                    Return False
                End If
            End If

            ' 退院日が設定されていれば退院日と比較
            If Not String.IsNullOrEmpty(outHspDt) Then
                ' 日付の有効チェック
                If dateCompare(outHspDt, sDate) < 0 Then
                    ' A negative result against the discharge date fails the check. When both
                    ' tests pass or are skipped, the delivery date is accepted.
                    Return False
                End If
            End If

            Return True


        Catch ex As Exception
            ' Query and comparison errors are rethrown; setData passes them on to runProc, which
            ' ends the run.
            Throw

        Finally
            hspDt = Nothing
            outHspDt = Nothing

        End Try

    End Function

    ''' <summary>
    ''' データ登録/更新処理
    ''' </summary>
    ''' <param name="pDb">データベースクラスInstance</param>
    ''' <param name="cliOneCsvData">1行分のCSVデータを格納するインスタンス</param>
    ''' <param name="cliLORRIRIA_CB">SQLパラメータを格納するインスタンス</param>
    ''' <param name="arrChild">分娩子情報・分娩流産情報用ArrayList</param>
    ''' <returns>Enum_ExeReturnFlg：正常終了 , Enum_ExeReturnFlg：失敗</returns>
    ''' <remarks></remarks>
    Private Function exeSQL( _
                             ByVal pDb As clsDB, _
                             ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_CB, _
                             ByVal cliLORRIRIA_CB As clsRALMEVO_LORRIRIA_CB, _
                             ByVal arrChild As ArrayList _
                            ) As Enum_ExeReturnFlg

        ' Replaces this key's delivery data inside one transaction. First every LORRIRIA_CB,
        ' LORRIRIA_CB_CHILD and LORRIRIA_CB_SB row for PATIENT_NO, HSP_HISTORY_NO and CH_NO is deleted.
        ' Then the parent and the children in arrChild are inserted, and finally LORRIRIA_CH is
        ' updated. Importing the same record twice therefore replaces the data rather than
        ' duplicating it. Children from an earlier import that are absent now are removed. The
        ' result is eExecute after a commit, eSqlError for a unique-key violation and eError
        ' for any other SQL error. Any other exception is rolled back and rethrown, and
        ' runProc does not catch it.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                    "RALMEVO", _
                    Me.GetType.Name, _
                    System.Reflection.MethodBase.GetCurrentMethod.Name, _
                    "システム連携", _
                    "分娩連携", _
                    "【分娩】登録/更新 Start")


        ' Every delete and insert up to the commit runs inside the transaction begun below, so a
        ' failure in any of them undoes the deletes through the rollback in the Catch blocks.
        Try

            ' トランザクション開始
            pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)


            ' 分娩情報 delete  ※バイネーム導入対応
            setSqlParam_LORRIRIA_CB(pDb, False, Enum_SqlIdx.eDel, cliLORRIRIA_CB)

            ' 分娩子情報 delete
            Using clsLORRIRIA_CB_CHILD As New clsRALMEVO_LORRIRIA_CB_CHILD()

                ' Only the key is set on this temporary object, because the delete condition uses
                ' nothing else.
                clsLORRIRIA_CB_CHILD.PATIENT_NO = cliLORRIRIA_CB.PATIENT_NO
                clsLORRIRIA_CB_CHILD.HSP_HISTORY_NO = cliLORRIRIA_CB.HSP_HISTORY_NO
                clsLORRIRIA_CB_CHILD.CH_NO = cliLORRIRIA_CB.CH_NO
                ' Children are deleted even when the new record has none. A re-import without
                ' gender codes therefore leaves no child rows for this key.
                setSqlParam_LORRIRIA_CB_CHILD(pDb, False, Enum_SqlIdx.eDel, clsLORRIRIA_CB_CHILD)

            End Using

            ' 分娩子流産・死産情報 delete
            Using clsLORRIRIA_CB_SB As New clsRALMEVO_LORRIRIA_CB_SB()

                clsLORRIRIA_CB_SB.PATIENT_NO = cliLORRIRIA_CB.PATIENT_NO
                clsLORRIRIA_CB_SB.HSP_HISTORY_NO = cliLORRIRIA_CB.HSP_HISTORY_NO
                clsLORRIRIA_CB_SB.CH_NO = cliLORRIRIA_CB.CH_NO
                ' Stillbirth rows are removed with the same key. The deletes run for all three
                ' tables before any insert, so no old row of this key survives a successful
                ' commit.
                setSqlParam_LORRIRIA_CB_SB(pDb, False, Enum_SqlIdx.eDel, clsLORRIRIA_CB_SB)

            End Using


            ' 分娩連携　登録処理追加　2014/12/09 Start -----------------------------------------------

            ' 親子は一つの情報として扱う
            ' 分娩情報　insert   ※バイネーム導入対応
            setSqlParam_LORRIRIA_CB(pDb, False, Enum_SqlIdx.eIns, cliLORRIRIA_CB)

            ' 分娩子情報 insert
            ' 分娩子情報(LORRIRIA_CB_CHILD)
            ' 分娩子流産・死産情報(LORRIRIA_CB_SB)

            ' For Each の中で分娩情報親子が1セットになるので一換えのobject配列で受け取る
            For Each wkObjs As Object() In arrChild

                ' 分娩子インスタンスがある場合の登録処理
                If Not CType(wkObjs(0), clsRALMEVO_LORRIRIA_CB_CHILD) Is Nothing Then
                    ' The parent LORRIRIA_CB row has already been inserted by this point, before
                    ' any child or stillbirth row. Each pair is read by position, as built in
                    ' setData. A Nothing in the stillbirth position is simply skipped.
                    setSqlParam_LORRIRIA_CB_CHILD(pDb, False, Enum_SqlIdx.eIns, CType(wkObjs(0), clsRALMEVO_LORRIRIA_CB_CHILD))

                    ' Each object is disposed right after its insert. arrChild still holds the
                    ' reference until runProc clears the list for the next line.
                    CType(wkObjs(0), clsRALMEVO_LORRIRIA_CB_CHILD).Dispose()

                End If

                ' 分娩流産・死産インスタンスがある場合の登録処理
                If Not CType(wkObjs(1), clsRALMEVO_LORRIRIA_CB_SB) Is Nothing Then
                    ' The stillbirth insert runs only after its child row in the same pair has
                    ' been inserted.
                    setSqlParam_LORRIRIA_CB_SB(pDb, False, Enum_SqlIdx.eIns, CType(wkObjs(1), clsRALMEVO_LORRIRIA_CB_SB))

                    ' Disposed straight after use, like the child object.
                    CType(wkObjs(1), clsRALMEVO_LORRIRIA_CB_SB).Dispose()

                End If

            Next

            ' 分娩連携　登録処理追加　2014/12/09 End -----------------------------------------------

            ' 科歴情報の分娩件数更新
            Using cliLORRIRIA_CH As New clsRALMEVO_LORRIRIA_CH()

                ' The history key is the one setData used, so the update goes to the same row
                ' whose status was checked before.
                cliLORRIRIA_CH.PATIENT_NO = cliLORRIRIA_CB.PATIENT_NO
                cliLORRIRIA_CH.HSP_HISTORY_NO = cliLORRIRIA_CB.HSP_HISTORY_NO
                cliLORRIRIA_CH.CH_NO = cliLORRIRIA_CB.CH_NO

                ' CB_COUNT is set to "1" however many children were inserted, and
                ' setUpdSql_LORRIRIA_CH writes it in eChange mode for this key.
                cliLORRIRIA_CH.CB_COUNT = "1"

                ' 科歴情報更新Process(CB_COUNT)実行
                setUpdSql_LORRIRIA_CH(pDb, False, Enum_Upd.eChange, cliLORRIRIA_CH, False)

            End Using

            ' トランザクション終了
            pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)

            ' Reached only after the commit; this is the only path that makes runProc count the
            ' record as normal.
            Return Enum_ExeReturnFlg.eExecute


        Catch Sqlex As System.Data.SqlClient.SqlException

            ' トランザクション中ならロールバック
            If pDb.statTran Then
                ' statTran guards against a rollback call when no transaction is open at the time
                ' of the failure.
                pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If

            ' ErrorProc receives the SqlException before the result code is chosen. runProc then
            ' only sets ERR_FLG from the returned value.
            cliRALMEVO010F010.ErrorProc(Sqlex, True)

            ' Number holds the server's error number. Any value other than 2627 is reported as
            ' eError.
            If Sqlex.Number = 2627 Then
                ' 一意制約エラー
                Return Enum_ExeReturnFlg.eSqlError

            Else
                ' 更新件数エラー
                Return Enum_ExeReturnFlg.eError

            End If

        Catch ex As System.Exception

            ' トランザクション中ならロールバック
            If pDb.statTran Then
                pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
            End If

            ' After the rollback, the exception reaches runProc's loop uncaught. The current line
            ' gets no log row, and no later line is read.
            Throw

        End Try

    End Function

#Region "SQLパラメータセットメソッド"
    ''' <summary>
    ''' 分娩情報(LORRIRIA_CB)SQLパラメータ設定
    ''' </summary>
    ''' <param name="pDb">データベースクラスインスタンス</param>
    ''' <param name="tran">省略可能
    ''' Upd時：True  = On transaction
    '''          False = No transaction
    ''' ExecNonQuery時：True  = 処理中でTransactionを使用している場合
    '''                 False = Transactionを使用していない場合
    ''' </param>
    ''' <param name="sqlIdx">実施sqlの区分（引数で使用するsqlを区分する）</param>
    ''' <param name="cliLORRIRIA_CB">パラメータ格納クラス</param>
    ''' <remarks></remarks>
    Private Sub setSqlParam_LORRIRIA_CB( _
                                            ByVal pDb As TELREMEX.clsDB, _
                                            ByVal tran As Boolean, _
                                            ByVal sqlIdx As clsRALMEVO_BT4.Enum_SqlIdx, _
                                            ByVal cliLORRIRIA_CB As clsRALMEVO_LORRIRIA_CB _
                                            )

        ' Writes one LORRIRIA_CB statement for the given key. eIns inserts the full row, and eDel
        ' deletes by PATIENT_NO, HSP_HISTORY_NO and CH_NO. Values arrive as strings and are
        ' bound to the parameter types declared below, which is where text becomes Int,
        ' DateTime or Decimal.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                   "RALMEVO", _
                   Me.GetType.Name, _
                   System.Reflection.MethodBase.GetCurrentMethod.Name, _
                   "システム連携", _
                   "分娩連携", _
                   "【分娩】分娩情報SQLパラメータ設定 Start")

        Try

            Select Case sqlIdx

                Case clsRALMEVO_BT4.Enum_SqlIdx.eIns

                    With pDb

                        ' The column list and the VALUES list must stay in the same order and
                        ' length. Each placeholder is then typed by setParam and filled by setVal
                        ' by name.
                        .setSQL(" INSERT INTO " + _
                                "LORRIRIA_CB( " + _
                                "PATIENT_NO" + _
                                ",HSP_HISTORY_NO" + _
                                ",CH_NO" + _
                                ",CB_DT" + _
                                ",CB_AGE" + _
                                ",CB_MONTH_AGE" + _
                                ",GESTATIONAL_WEEK_COUNT" + _
                                ",GESTATIONAL_DAY_COUNT" + _
                                ",CHD_COUNT" + _
                                ",CB_DIV1" + _
                                ",CB_DIV2" + _
                                ",CB_DIV3" + _
                                ",CB_DIV4" + _
                                ",PREMATURE_BIRTH" + _
                                ",MISCARRIAGE" + _
                                ",BLEEDING_VOLUME" + _
                                ",CAESAREAN_OPE_CD" + _
                                ",CB_CHK1" + _
                                ",CB_CHK2" + _
                                ",CB_CHK3" + _
                                ",REMARKS" + _
                                ",DATA_CAPTURE_DT" + _
                                ",NEW_REG_DT" + _
                                ",LASTUPDUSER_CD" + _
                                ",LASTUPD_DT" + _
                                ") VALUES( " + _
                                "@PATIENT_NO" + _
                                ",@HSP_HISTORY_NO" + _
                                ",@CH_NO" + _
                                ",@CB_DT" + _
                                ",@CB_AGE" + _
                                ",@CB_MONTH_AGE" + _
                                ",@GESTATIONAL_WEEK_COUNT" + _
                                ",@GESTATIONAL_DAY_COUNT" + _
                                ",@CHD_COUNT" + _
                                ",@CB_DIV1" + _
                                ",@CB_DIV2" + _
                                ",@CB_DIV3" + _
                                ",@CB_DIV4" + _
                                ",@PREMATURE_BIRTH" + _
                                ",@MISCARRIAGE" + _
                                ",@BLEEDING_VOLUME" + _
                                ",@CAESAREAN_OPE_CD" + _
                                ",@CB_CHK1" + _
                                ",@CB_CHK2" + _
                                ",@CB_CHK3" + _
                                ",@REMARKS" + _
                                ",@DATA_CAPTURE_DT" + _
                                ",@NEW_REG_DT" + _
                                ",@LASTUPDUSER_CD" + _
                                ",@LASTUPD_DT" + _
                                ")", False)

                        ' HSP_HISTORY_NO and CH_NO arrive as text from the history row, and
                        ' CB_AGE, CB_MONTH_AGE and CHD_COUNT as text from ToString. All are bound
                        ' as integers here.
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                        ' CB_DT is bound as DateTime from the same CSV text that setData compared
                        ' with the birth date.
                        .setParam("@CB_DT", clsDB.Enum_dbType.dbDateTime)
                        .setParam("@CB_AGE", clsDB.Enum_dbType.dbInt)
                        .setParam("@CB_MONTH_AGE", clsDB.Enum_dbType.dbInt)
                        .setParam("@GESTATIONAL_WEEK_COUNT", clsDB.Enum_dbType.dbInt)
                        .setParam("@GESTATIONAL_DAY_COUNT", clsDB.Enum_dbType.dbInt)
                        .setParam("@CHD_COUNT", clsDB.Enum_dbType.dbInt)
                        .setParam("@CB_DIV1", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CB_DIV2", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CB_DIV3", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CB_DIV4", clsDB.Enum_dbType.dbNVarChar)
                        ' The flag columns receive changeFlg results, so those results must
                        ' convert to integers for the insert to succeed.
                        .setParam("@PREMATURE_BIRTH", clsDB.Enum_dbType.dbInt)
                        .setParam("@MISCARRIAGE", clsDB.Enum_dbType.dbInt)
                        .setParam("@BLEEDING_VOLUME", clsDB.Enum_dbType.dbInt)
                        ' CAESAREAN_OPE_CD is text and holds the changeOnOff result.
                        .setParam("@CAESAREAN_OPE_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CB_CHK1", clsDB.Enum_dbType.dbInt)
                        .setParam("@CB_CHK2", clsDB.Enum_dbType.dbInt)
                        .setParam("@CB_CHK3", clsDB.Enum_dbType.dbInt)
                        .setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
                        ' The three date stamps each read Date.Now separately, so within one row
                        ' they can differ by a few ticks.
                        .setParam("@DATA_CAPTURE_DT", clsDB.Enum_dbType.dbDateTime)
                        .setParam("@NEW_REG_DT", clsDB.Enum_dbType.dbDateTime)
                        .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                        .setVal("@PATIENT_NO", cliLORRIRIA_CB.PATIENT_NO)
                        .setVal("@HSP_HISTORY_NO", cliLORRIRIA_CB.HSP_HISTORY_NO)
                        .setVal("@CH_NO", cliLORRIRIA_CB.CH_NO)
                        .setVal("@CB_DT", cliLORRIRIA_CB.CB_DT)
                        .setVal("@CB_AGE", cliLORRIRIA_CB.CB_AGE)
                        .setVal("@CB_MONTH_AGE", cliLORRIRIA_CB.CB_MONTH_AGE)
                        .setVal("@GESTATIONAL_WEEK_COUNT", cliLORRIRIA_CB.GESTATIONAL_WEEK_COUNT)
                        .setVal("@GESTATIONAL_DAY_COUNT", cliLORRIRIA_CB.GESTATIONAL_DAY_COUNT)
                        .setVal("@CHD_COUNT", cliLORRIRIA_CB.CHD_COUNT)
                        .setVal("@CB_DIV1", cliLORRIRIA_CB.CB_DIV1)
                        .setVal("@CB_DIV2", cliLORRIRIA_CB.CB_DIV2)
                        .setVal("@CB_DIV3", cliLORRIRIA_CB.CB_DIV3)
                        .setVal("@CB_DIV4", cliLORRIRIA_CB.CB_DIV4)
                        .setVal("@PREMATURE_BIRTH", cliLORRIRIA_CB.PREMATURE_BIRTH)
                        .setVal("@MISCARRIAGE", cliLORRIRIA_CB.MISCARRIAGE)
                        .setVal("@BLEEDING_VOLUME", cliLORRIRIA_CB.BLEEDING_VOLUME)
                        .setVal("@CAESAREAN_OPE_CD", cliLORRIRIA_CB.CAESAREAN_OPE_CD)
                        .setVal("@CB_CHK1", cliLORRIRIA_CB.CB_CHK1)
                        .setVal("@CB_CHK2", cliLORRIRIA_CB.CB_CHK2)
                        .setVal("@CB_CHK3", cliLORRIRIA_CB.CB_CHK3)
                        .setVal("@REMARKS", cliLORRIRIA_CB.REMARKS)
                        .setVal("@DATA_CAPTURE_DT", Date.Now)
                        .setVal("@NEW_REG_DT", Date.Now)
                        ' LASTUPDUSER_CD comes from the form's _userID, so every row written in a
                        ' run shows the user who started it.
                        .setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                        .setVal("@LASTUPD_DT", Date.Now)

                    End With


                ' Deletes every delivery row of the key. CB_DT is not in the condition, so a
                ' second delivery record for the same history replaces the first one.
                Case clsRALMEVO_BT4.Enum_SqlIdx.eDel

                    With pDb

                        .setSQL(" DELETE FROM " + _
                                "LORRIRIA_CB " + _
                                " WHERE " + _
                                "     PATIENT_NO      = @PATIENT_NO AND " + _
                                "HSP_HISTORY_NO  = @HSP_HISTORY_NO AND " + _
                                "CH_NO           = @CH_NO", False)

                        ' The delete binds the key with the same types as the insert, so a key
                        ' written by an earlier import is matched by this condition.
                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                        .setVal("@PATIENT_NO", cliLORRIRIA_CB.PATIENT_NO)
                        .setVal("@HSP_HISTORY_NO", cliLORRIRIA_CB.HSP_HISTORY_NO)
                        .setVal("@CH_NO", cliLORRIRIA_CB.CH_NO)

                    End With

            End Select

            ' SQL実行
            pDb.execNonQuery(tran)

        Catch ex As Exception

            ' The exception goes on to exeSQL, whose Catch blocks roll back the transaction.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 分娩子情報(LORRIRIA_CB_CHILD)SQLパラメータ設定
    ''' </summary>
    ''' <param name="pDb">データベースクラスインスタンス</param>
    ''' <param name="tran">省略可能
    ''' Upd時：True  = On transaction
    '''          False = No transaction
    ''' ExecNonQuery時：True  = 処理中でTransactionを使用している場合
    '''                 False = Transactionを使用していない場合
    ''' </param>
    ''' <param name="sqlIdx">実施sqlの区分（引数で使用するsqlを区分する）</param>
    ''' <param name="cliLORRIRIA_CB_CHILD">パラメータ格納クラス</param>
    ''' <remarks></remarks>
    Private Sub setSqlParam_LORRIRIA_CB_CHILD( _
                                            ByVal pDb As TELREMEX.clsDB, _
                                            ByVal tran As Boolean, _
                                            ByVal sqlIdx As clsRALMEVO_BT4.Enum_SqlIdx, _
                                            ByVal cliLORRIRIA_CB_CHILD As clsRALMEVO_LORRIRIA_CB_CHILD _
                                            )

        ' Same eIns and eDel pattern as setSqlParam_LORRIRIA_CB, applied to LORRIRIA_CB_CHILD. The
        ' delete ignores CB_SERIAL_NO and removes every child of the key.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                   "RALMEVO", _
                   Me.GetType.Name, _
                   System.Reflection.MethodBase.GetCurrentMethod.Name, _
                   "システム連携", _
                   "分娩連携", _
                   "【分娩】分娩子情報SQLパラメータ設定 Start")

        Try

            Select Case sqlIdx

                Case clsRALMEVO_BT4.Enum_SqlIdx.eIns

                    With pDb

                        ' The child insert carries the parent key plus CB_SERIAL_NO. The parent
                        ' row has already been inserted when exeSQL calls this.
                        .setSQL(" INSERT INTO " + _
                                "LORRIRIA_CB_CHILD( " + _
                                "PATIENT_NO" + _
                                ",HSP_HISTORY_NO" + _
                                ",CH_NO" + _
                                ",CB_SERIAL_NO" + _
                                ",GENDER_CD" + _
                                ",NEWBORN_STATURE" + _
                                ",NEWBORN_WEIGHT" + _
                                ",APGARSCORE_1MIN" + _
                                ",APGARSCORE_5MIN" + _
                                ",IMMATURE" + _
                                ",DEFORMITY" + _
                                ",STILLBIRTH" + _
                                ",CB_PTN1" + _
                                ",CB_PTN2" + _
                                ",CB_PTN3" + _
                                ",CB_PTN4" + _
                                ",NEWBORN_NO" + _
                                ",CHD_CB_DT" + _
                                ",CHD_CB_TIME" + _
                                ",CHD_BLOODTYPE_CD" + _
                                ",CHD_RH_CD" + _
                                ",CHD_PATIENT_NO" + _
                                ",CHD_REMARKS" + _
                                ",CHD_CB_CHK1" + _
                                ",CHD_CB_CHK2" + _
                                ",CHD_CB_CHK3" + _
                                ",CHD_CB_CHK4" + _
                                ",CHD_CB_CHK5" + _
                                ",LASTUPDUSER_CD" + _
                                ",LASTUPD_DT" + _
                                ") VALUES( " + _
                                "@PATIENT_NO" + _
                                ",@HSP_HISTORY_NO" + _
                                ",@CH_NO" + _
                                ",@CB_SERIAL_NO" + _
                                ",@GENDER_CD" + _
                                ",@NEWBORN_STATURE" + _
                                ",@NEWBORN_WEIGHT" + _
                                ",@APGARSCORE_1MIN" + _
                                ",@APGARSCORE_5MIN" + _
                                ",@IMMATURE" + _
                                ",@DEFORMITY" + _
                                ",@STILLBIRTH" + _
                                ",@CB_PTN1" + _
                                ",@CB_PTN2" + _
                                ",@CB_PTN3" + _
                                ",@CB_PTN4" + _
                                ",@NEWBORN_NO" + _
                                ",@CHD_CB_DT" + _
                                ",@CHD_CB_TIME" + _
                                ",@CHD_BLOODTYPE_CD" + _
                                ",@CHD_RH_CD" + _
                                ",@CHD_PATIENT_NO" + _
                                ",@CHD_REMARKS" + _
                                ",@CHD_CB_CHK1" + _
                                ",@CHD_CB_CHK2" + _
                                ",@CHD_CB_CHK3" + _
                                ",@CHD_CB_CHK4" + _
                                ",@CHD_CB_CHK5" + _
                                ",@LASTUPDUSER_CD" + _
                                ",@LASTUPD_DT" + _
                                ")", False)

                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                        ' CB_SERIAL_NO is the slot number 1, 2 or 3 set in setData, bound as an
                        ' integer.
                        .setParam("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@GENDER_CD", clsDB.Enum_dbType.dbNVarChar)
                        ' Stature is bound as dbNumeric and weight as dbInt. setData replaces
                        ' empty values with "0" before they reach these two parameters.
                        .setParam("@NEWBORN_STATURE", clsDB.Enum_dbType.dbNumeric)
                        .setParam("@NEWBORN_WEIGHT", clsDB.Enum_dbType.dbInt)
                        ' Apgar scores are bound as text; chkCSV applies only the length check to
                        ' them.
                        .setParam("@APGARSCORE_1MIN", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@APGARSCORE_5MIN", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@IMMATURE", clsDB.Enum_dbType.dbInt)
                        .setParam("@DEFORMITY", clsDB.Enum_dbType.dbInt)
                        ' The immature, deformity and stillbirth flags come from changeFlg, like
                        ' the parent's flags.
                        .setParam("@STILLBIRTH", clsDB.Enum_dbType.dbInt)
                        .setParam("@CB_PTN1", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CB_PTN2", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CB_PTN3", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CB_PTN4", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@NEWBORN_NO", clsDB.Enum_dbType.dbNVarChar)
                        ' CHD_CB_DT is bound as DateTime; chkCSV has tested it as a date when it
                        ' was present.
                        .setParam("@CHD_CB_DT", clsDB.Enum_dbType.dbDateTime)
                        ' Times stay text, and chkCsvTime is the only check they get.
                        .setParam("@CHD_CB_TIME", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CHD_BLOODTYPE_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CHD_RH_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CHD_PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CHD_REMARKS", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@CHD_CB_CHK1", clsDB.Enum_dbType.dbInt)
                        .setParam("@CHD_CB_CHK2", clsDB.Enum_dbType.dbInt)
                        .setParam("@CHD_CB_CHK3", clsDB.Enum_dbType.dbInt)
                        .setParam("@CHD_CB_CHK4", clsDB.Enum_dbType.dbInt)
                        .setParam("@CHD_CB_CHK5", clsDB.Enum_dbType.dbInt)
                        .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                        .setVal("@PATIENT_NO", cliLORRIRIA_CB_CHILD.PATIENT_NO)
                        .setVal("@HSP_HISTORY_NO", cliLORRIRIA_CB_CHILD.HSP_HISTORY_NO)
                        .setVal("@CH_NO", cliLORRIRIA_CB_CHILD.CH_NO)
                        .setVal("@CB_SERIAL_NO", cliLORRIRIA_CB_CHILD.CB_SERIAL_NO)
                        .setVal("@GENDER_CD", cliLORRIRIA_CB_CHILD.GENDER_CD)
                        .setVal("@NEWBORN_STATURE", cliLORRIRIA_CB_CHILD.NEWBORN_STATURE)
                        .setVal("@NEWBORN_WEIGHT", cliLORRIRIA_CB_CHILD.NEWBORN_WEIGHT)
                        .setVal("@APGARSCORE_1MIN", cliLORRIRIA_CB_CHILD.APGARSCORE_1MIN)
                        .setVal("@APGARSCORE_5MIN", cliLORRIRIA_CB_CHILD.APGARSCORE_5MIN)
                        .setVal("@IMMATURE", cliLORRIRIA_CB_CHILD.IMMATURE)
                        .setVal("@DEFORMITY", cliLORRIRIA_CB_CHILD.DEFORMITY)
                        .setVal("@STILLBIRTH", cliLORRIRIA_CB_CHILD.STILLBIRTH)
                        .setVal("@CB_PTN1", cliLORRIRIA_CB_CHILD.CB_PTN1)
                        .setVal("@CB_PTN2", cliLORRIRIA_CB_CHILD.CB_PTN2)
                        .setVal("@CB_PTN3", cliLORRIRIA_CB_CHILD.CB_PTN3)
                        .setVal("@CB_PTN4", cliLORRIRIA_CB_CHILD.CB_PTN4)
                        .setVal("@NEWBORN_NO", cliLORRIRIA_CB_CHILD.NEWBORN_NO)
                        .setVal("@CHD_CB_DT", cliLORRIRIA_CB_CHILD.CHD_CB_DT)
                        .setVal("@CHD_CB_TIME", cliLORRIRIA_CB_CHILD.CHD_CB_TIME)
                        .setVal("@CHD_BLOODTYPE_CD", cliLORRIRIA_CB_CHILD.CHD_BLOODTYPE_CD)
                        .setVal("@CHD_RH_CD", cliLORRIRIA_CB_CHILD.CHD_RH_CD)
                        .setVal("@CHD_PATIENT_NO", cliLORRIRIA_CB_CHILD.CHD_PATIENT_NO)
                        .setVal("@CHD_REMARKS", cliLORRIRIA_CB_CHILD.CHD_REMARKS)
                        .setVal("@CHD_CB_CHK1", cliLORRIRIA_CB_CHILD.CHD_CB_CHK1)
                        .setVal("@CHD_CB_CHK2", cliLORRIRIA_CB_CHILD.CHD_CB_CHK2)
                        .setVal("@CHD_CB_CHK3", cliLORRIRIA_CB_CHILD.CHD_CB_CHK3)
                        .setVal("@CHD_CB_CHK4", cliLORRIRIA_CB_CHILD.CHD_CB_CHK4)
                        .setVal("@CHD_CB_CHK5", cliLORRIRIA_CB_CHILD.CHD_CB_CHK5)
                        ' The user and timestamp are set here rather than in setData.
                        .setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                        .setVal("@LASTUPD_DT", Date.Now)

                    End With


                ' The delete condition stops at CH_NO, so child rows of every serial are removed
                ' together.
                Case clsRALMEVO_BT4.Enum_SqlIdx.eDel

                    With pDb

                        .setSQL(" DELETE FROM " + _
                                "LORRIRIA_CB_CHILD " + _
                                " WHERE " + _
                                "     PATIENT_NO      = @PATIENT_NO AND " + _
                                "HSP_HISTORY_NO  = @HSP_HISTORY_NO AND " + _
                                "CH_NO           = @CH_NO", False)

                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                        .setVal("@PATIENT_NO", cliLORRIRIA_CB_CHILD.PATIENT_NO)
                        .setVal("@HSP_HISTORY_NO", cliLORRIRIA_CB_CHILD.HSP_HISTORY_NO)
                        .setVal("@CH_NO", cliLORRIRIA_CB_CHILD.CH_NO)

                    End With

            End Select

            ' SQL実行
            pDb.execNonQuery(tran)

        Catch ex As Exception

            ' The exception is rethrown to exeSQL, which rolls back.
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' 分娩子流死産情報(LORRIRIA_CB_SB)SQLパラメータ設定
    ''' </summary>
    ''' <param name="pDb">データベースクラスインスタンス</param>
    ''' <param name="tran">省略可能
    ''' Upd時：True  = On transaction
    '''          False = No transaction
    ''' ExecNonQuery時：True  = 処理中でTransactionを使用している場合
    '''                 False = Transactionを使用していない場合
    ''' </param>
    ''' <param name="sqlIdx">実施sqlの区分（引数で使用するsqlを区分する）</param>
    ''' <param name="cliLORRIRIA_CB_SB">パラメータ格納クラス</param>
    ''' <remarks></remarks>
    Private Sub setSqlParam_LORRIRIA_CB_SB(ByVal pDb As TELREMEX.clsDB, _
                                       ByVal tran As Boolean, _
                                       ByVal sqlIdx As clsRALMEVO_BT4.Enum_SqlIdx, _
                                       ByVal cliLORRIRIA_CB_SB As clsRALMEVO_LORRIRIA_CB_SB)

        ' Same eIns and eDel pattern, applied to LORRIRIA_CB_SB. Its rows share key and serial
        ' number with the child they belong to. The three check fields come from changeOnOff
        ' and are bound as NVarChar.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                  "RALMEVO", _
                  Me.GetType.Name, _
                  System.Reflection.MethodBase.GetCurrentMethod.Name, _
                  "システム連携", _
                  "分娩連携", _
                  "【分娩】分娩子流死産情報SQLパラメータ設定 Start")

        Try

            Select Case sqlIdx

                Case clsRALMEVO_BT4.Enum_SqlIdx.eIns

                    With pDb

                        ' Each stillbirth row carries the same key and serial as its child row;
                        ' exeSQL inserts it right after that child.
                        .setSQL(" INSERT INTO " + _
                                "LORRIRIA_CB_SB( " + _
                                "PATIENT_NO" + _
                                ",HSP_HISTORY_NO" + _
                                ",CH_NO" + _
                                ",CB_SERIAL_NO" + _
                                ",SB_NO" + _
                                ",SB_DT" + _
                                ",SB_TIME" + _
                                ",WEEK_COUNT" + _
                                ",SB_LCT" + _
                                ",AUTOPSY_CHK" + _
                                ",AUTOPSY_NO" + _
                                ",INDUCED_ABORTION_CHK" + _
                                ",MOTHER_CMPC_CHK" + _
                                ",REMARKS" + _
                                ",LASTUPDUSER_CD" + _
                                ",LASTUPD_DT" + _
                                ") VALUES( " + _
                                "@PATIENT_NO" + _
                                ",@HSP_HISTORY_NO" + _
                                ",@CH_NO" + _
                                ",@CB_SERIAL_NO" + _
                                ",@SB_NO" + _
                                ",@SB_DT" + _
                                ",@SB_TIME" + _
                                ",@WEEK_COUNT" + _
                                ",@SB_LCT" + _
                                ",@AUTOPSY_CHK" + _
                                ",@AUTOPSY_NO" + _
                                ",@INDUCED_ABORTION_CHK" + _
                                ",@MOTHER_CMPC_CHK" + _
                                ",@REMARKS" + _
                                ",@LASTUPDUSER_CD" + _
                                ",@LASTUPD_DT" + _
                                ")", False)

                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                        ' CB_SERIAL_NO is bound as an integer from the slot text "1", "2" or "3".
                        .setParam("@CB_SERIAL_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@SB_NO", clsDB.Enum_dbType.dbNVarChar)
                        ' SB_DT is bound as DateTime. setData creates the row only when this date
                        ' is non-empty, so it always receives a value.
                        .setParam("@SB_DT", clsDB.Enum_dbType.dbDateTime)
                        .setParam("@SB_TIME", clsDB.Enum_dbType.dbNVarChar)
                        ' WEEK_COUNT is an integer column fed from the CSV week count that
                        ' chkCsvNum checked.
                        .setParam("@WEEK_COUNT", clsDB.Enum_dbType.dbInt)
                        .setParam("@SB_LCT", clsDB.Enum_dbType.dbNVarChar)
                        ' The three check fields hold changeOnOff results and are bound as text.
                        .setParam("@AUTOPSY_CHK", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@AUTOPSY_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@INDUCED_ABORTION_CHK", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@MOTHER_CMPC_CHK", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

                        .setVal("@PATIENT_NO", cliLORRIRIA_CB_SB.PATIENT_NO)
                        .setVal("@HSP_HISTORY_NO", cliLORRIRIA_CB_SB.HSP_HISTORY_NO)
                        .setVal("@CH_NO", cliLORRIRIA_CB_SB.CH_NO)
                        .setVal("@CB_SERIAL_NO", cliLORRIRIA_CB_SB.CB_SERIAL_NO)
                        .setVal("@SB_NO", cliLORRIRIA_CB_SB.SB_NO)
                        .setVal("@SB_DT", cliLORRIRIA_CB_SB.SB_DT)
                        .setVal("@SB_TIME", cliLORRIRIA_CB_SB.SB_TIME)
                        .setVal("@WEEK_COUNT", cliLORRIRIA_CB_SB.WEEK_COUNT)
                        .setVal("@SB_LCT", cliLORRIRIA_CB_SB.SB_LCT)
                        .setVal("@AUTOPSY_CHK", cliLORRIRIA_CB_SB.AUTOPSY_CHK)
                        .setVal("@AUTOPSY_NO", cliLORRIRIA_CB_SB.AUTOPSY_NO)
                        .setVal("@INDUCED_ABORTION_CHK", cliLORRIRIA_CB_SB.INDUCED_ABORTION_CHK)
                        .setVal("@MOTHER_CMPC_CHK", cliLORRIRIA_CB_SB.MOTHER_CMPC_CHK)
                        .setVal("@REMARKS", cliLORRIRIA_CB_SB.REMARKS)
                        .setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                        .setVal("@LASTUPD_DT", Date.Now)

                    End With


                Case clsRALMEVO_BT4.Enum_SqlIdx.eDel

                    With pDb

                        ' Removes every stillbirth row of the key, whatever its serial, in the
                        ' same way as the child delete.
                        .setSQL(" DELETE FROM " + _
                                "LORRIRIA_CB_SB " + _
                                " WHERE " + _
                                "     PATIENT_NO      = @PATIENT_NO AND " + _
                                "HSP_HISTORY_NO  = @HSP_HISTORY_NO AND " + _
                                "CH_NO           = @CH_NO", False)

                        .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                        .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                        .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)

                        .setVal("@PATIENT_NO", cliLORRIRIA_CB_SB.PATIENT_NO)
                        .setVal("@HSP_HISTORY_NO", cliLORRIRIA_CB_SB.HSP_HISTORY_NO)
                        .setVal("@CH_NO", cliLORRIRIA_CB_SB.CH_NO)

                    End With

            End Select

            ' SQL実行
            pDb.execNonQuery(tran)

        Catch ex As Exception

            ' The exception is rethrown to exeSQL, which rolls back.
            Throw

        End Try

    End Sub


    ''' <summary>
    ''' 分娩連携ログテーブル(MTT_IMP_LOG_CB)更新SQLパラメータ設定
    ''' </summary>
    ''' <param name="pDb">データベースクラスインスタンス</param>
    ''' <param name="cliOneCsvData">コンバートした分娩CSVデータを格納するクラス</param>
    ''' <remarks>分娩連携ログテーブル(MTT_IMP_LOG_CB)へ１行(１レコード)を新規登録します</remarks>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_CB)

        ' Inserts one row per CSV line, passed or failed, holding every field as read together
        ' with SERIAL_NO, ERR_FLG, ERR_CD, MESSAGE and MODULE_CD. Almost every parameter is text,
        ' so values that failed a check can still be stored.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, _
                   "RALMEVO", _
                   Me.GetType.Name, _
                   System.Reflection.MethodBase.GetCurrentMethod.Name, _
                   "システム連携", _
                   "分娩連携", _
                   "【分娩】ログ登録 Start")

        Try

            With pDb

                ' The column list and the VALUES list must stay in the same order, and
                ' placeholders are matched to parameters by name.
                .setSQL(" INSERT INTO " + _
                        "MTT_IMP_LOG_CB( " + _
                        "REG_DT" + _
                        ",SERIAL_NO" + _
                        ",ERR_FLG" + _
                        ",DATA_TYPE" + _
                        ",PATIENT_NO" + _
                        ",DEPT_CD" + _
                        ",HSP_DT" + _
                        ",CB_DT" + _
                        ",GESTATIONAL_WEEK_COUNT" + _
                        ",GESTATIONAL_DAY_COUNT" + _
                        ",CHD_COUNT" + _
                        ",CB_DIV1" + _
                        ",CB_DIV2" + _
                        ",CB_DIV3" + _
                        ",CB_DIV4" + _
                        ",PREMATURE_BIRTH" + _
                        ",MISCARRIAGE" + _
                        ",CB_CHK1" + _
                        ",CB_CHK2" + _
                        ",CB_CHK3" + _
                        ",BLEEDING_VOLUME" + _
                        ",CAESAREAN_OPE_CD" + _
                        ",REMARKS" + _
                        ",CHD1_GENDER_CD" + _
                        ",CHD1_CB_DT" + _
                        ",CHD1_CB_TIME" + _
                        ",CHD1_BLOODTYPE_CD" + _
                        ",CHD1_RH_CD" + _
                        ",CHD1_NEWBORN_NO" + _
                        ",CHD1_PATIENT_NO" + _
                        ",CHD1_NEWBORN_WEIGHT" + _
                        ",CHD1_APGARSCORE_1MIN" + _
                        ",CHD1_APGARSCORE_5MIN" + _
                        ",CHD1_IMMATURE" + _
                        ",CHD1_DEFORMITY" + _
                        ",CHD1_SB" + _
                        ",CHD1_CB_DIV3" + _
                        ",CHD1_CB_DIV4" + _
                        ",CHD1_CB_DIV5" + _
                        ",CHD1_CB_DIV6" + _
                        ",CHD1_CHK1" + _
                        ",CHD1_CHK2" + _
                        ",CHD1_CHK3" + _
                        ",CHD1_CHK4" + _
                        ",CHD1_CHK5" + _
                        ",CHD1_REMARKS" + _
                        ",CHD1_SB_NO" + _
                        ",CHD1_SB_DT" + _
                        ",CHD1_SB_TIME" + _
                        ",CHD1_SB_WEEK_COUNT" + _
                        ",CHD1_SB_LCT_CD" + _
                        ",CHD1_AUTOPSY_CHK" + _
                        ",CHD1_AUTOPSY_NO" + _
                        ",CHD1_INDUCED_ABORTION_CHK" + _
                        ",CHD1_MOTHER_CMPC_CHK" + _
                        ",CHD1_COMMENT" + _
                        ",CHD2_GENDER_CD" + _
                        ",CHD2_CB_DT" + _
                        ",CHD2_CB_TIME" + _
                        ",CHD2_BLOODTYPE_CD" + _
                        ",CHD2_RH_CD" + _
                        ",CHD2_NEWBORN_NO" + _
                        ",CHD2_PATIENT_NO" + _
                        ",CHD2_NEWBORN_WEIGHT" + _
                        ",CHD2_APGARSCORE_1MIN" + _
                        ",CHD2_APGARSCORE_5MIN" + _
                        ",CHD2_IMMATURE" + _
                        ",CHD2_DEFORMITY" + _
                        ",CHD2_SB" + _
                        ",CHD2_CB_DIV3" + _
                        ",CHD2_CB_DIV4" + _
                        ",CHD2_CB_DIV5" + _
                        ",CHD2_CB_DIV6" + _
                        ",CHD2_CHK1" + _
                        ",CHD2_CHK2" + _
                        ",CHD2_CHK3" + _
                        ",CHD2_CHK4" + _
                        ",CHD2_CHK5" + _
                        ",CHD2_REMARKS" + _
                        ",CHD2_SB_NO" + _
                        ",CHD2_SB_DT" + _
                        ",CHD2_SB_TIME" + _
                        ",CHD2_SB_WEEK_COUNT" + _
                        ",CHD2_SB_LCT_CD" + _
                        ",CHD2_AUTOPSY_CHK" + _
                        ",CHD2_AUTOPSY_NO" + _
                        ",CHD2_INDUCED_ABORTION_CHK" + _
                        ",CHD2_MOTHER_CMPC_CHK" + _
                        ",CHD2_COMMENT" + _
                        ",CHD3_GENDER_CD" + _
                        ",CHD3_CB_DT" + _
                        ",CHD3_CB_TIME" + _
                        ",CHD3_BLOODTYPE_CD" + _
                        ",CHD3_RH_CD" + _
                        ",CHD3_NEWBORN_NO" + _
                        ",CHD3_PATIENT_NO" + _
                        ",CHD3_NEWBORN_WEIGHT" + _
                        ",CHD3_APGARSCORE_1MIN" + _
                        ",CHD3_APGARSCORE_5MIN" + _
                        ",CHD3_IMMATURE" + _
                        ",CHD3_DEFORMITY" + _
                        ",CHD3_SB" + _
                        ",CHD3_CB_DIV3" + _
                        ",CHD3_CB_DIV4" + _
                        ",CHD3_CB_DIV5" + _
                        ",CHD3_CB_DIV6" + _
                        ",CHD3_CHK1" + _
                        ",CHD3_CHK2" + _
                        ",CHD3_CHK3" + _
                        ",CHD3_CHK4" + _
                        ",CHD3_CHK5" + _
                        ",CHD3_REMARKS" + _
                        ",CHD3_SB_NO" + _
                        ",CHD3_SB_DT" + _
                        ",CHD3_SB_TIME" + _
                        ",CHD3_SB_WEEK_COUNT" + _
                        ",CHD3_SB_LCT_CD" + _
                        ",CHD3_AUTOPSY_CHK" + _
                        ",CHD3_AUTOPSY_NO" + _
                        ",CHD3_INDUCED_ABORTION_CHK" + _
                        ",CHD3_MOTHER_CMPC_CHK" + _
                        ",CHD3_COMMENT" + _
                        ",SPARE01" + _
                        ",SPARE02" + _
                        ",SPARE03" + _
                        ",SPARE04" + _
                        ",MODULE_CD" + _
                        ",ERR_CD" + _
                        ",MESSAGE" + _
                        ",LASTUPDUSER_CD" + _
                        ",LASTUPD_DT" + _
                        ",CHD1_NEWBORN_STATURE" + _
                        ",CHD2_NEWBORN_STATURE" + _
                        ",CHD3_NEWBORN_STATURE" + _
                        ") VALUES( " + _
                        "@REG_DT" + _
                        ",@SERIAL_NO" + _
                        ",@ERR_FLG" + _
                        ",@DATA_TYPE" + _
                        ",@PATIENT_NO" + _
                        ",@DEPT_CD" + _
                        ",@HSP_DT" + _
                        ",@CB_DT" + _
                        ",@GESTATIONAL_WEEK_COUNT" + _
                        ",@GESTATIONAL_DAY_COUNT" + _
                        ",@CHD_COUNT" + _
                        ",@CB_DIV1" + _
                        ",@CB_DIV2" + _
                        ",@CB_DIV3" + _
                        ",@CB_DIV4" + _
                        ",@PREMATURE_BIRTH" + _
                        ",@MISCARRIAGE" + _
                        ",@CB_CHK1" + _
                        ",@CB_CHK2" + _
                        ",@CB_CHK3" + _
                        ",@BLEEDING_VOLUME" + _
                        ",@CAESAREAN_OPE_CD" + _
                        ",@REMARKS" + _
                        ",@CHD1_GENDER_CD" + _
                        ",@CHD1_CB_DT" + _
                        ",@CHD1_CB_TIME" + _
                        ",@CHD1_BLOODTYPE_CD" + _
                        ",@CHD1_RH_CD" + _
                        ",@CHD1_NEWBORN_NO" + _
                        ",@CHD1_PATIENT_NO" + _
                        ",@CHD1_NEWBORN_WEIGHT" + _
                        ",@CHD1_APGARSCORE_1MIN" + _
                        ",@CHD1_APGARSCORE_5MIN" + _
                        ",@CHD1_IMMATURE" + _
                        ",@CHD1_DEFORMITY" + _
                        ",@CHD1_SB" + _
                        ",@CHD1_CB_DIV3" + _
                        ",@CHD1_CB_DIV4" + _
                        ",@CHD1_CB_DIV5" + _
                        ",@CHD1_CB_DIV6" + _
                        ",@CHD1_CHK1" + _
                        ",@CHD1_CHK2" + _
                        ",@CHD1_CHK3" + _
                        ",@CHD1_CHK4" + _
                        ",@CHD1_CHK5" + _
                        ",@CHD1_REMARKS" + _
                        ",@CHD1_SB_NO" + _
                        ",@CHD1_SB_DT" + _
                        ",@CHD1_SB_TIME" + _
                        ",@CHD1_SB_WEEK_COUNT" + _
                        ",@CHD1_SB_LCT_CD" + _
                        ",@CHD1_AUTOPSY_CHK" + _
                        ",@CHD1_AUTOPSY_NO" + _
                        ",@CHD1_INDUCED_ABORTION_CHK" + _
                        ",@CHD1_MOTHER_CMPC_CHK" + _
                        ",@CHD1_COMMENT" + _
                        ",@CHD2_GENDER_CD" + _
                        ",@CHD2_CB_DT" + _
                        ",@CHD2_CB_TIME" + _
                        ",@CHD2_BLOODTYPE_CD" + _
                        ",@CHD2_RH_CD" + _
                        ",@CHD2_NEWBORN_NO" + _
                        ",@CHD2_PATIENT_NO" + _
                        ",@CHD2_NEWBORN_WEIGHT" + _
                        ",@CHD2_APGARSCORE_1MIN" + _
                        ",@CHD2_APGARSCORE_5MIN" + _
                        ",@CHD2_IMMATURE" + _
                        ",@CHD2_DEFORMITY" + _
                        ",@CHD2_SB" + _
                        ",@CHD2_CB_DIV3" + _
                        ",@CHD2_CB_DIV4" + _
                        ",@CHD2_CB_DIV5" + _
                        ",@CHD2_CB_DIV6" + _
                        ",@CHD2_CHK1" + _
                        ",@CHD2_CHK2" + _
                        ",@CHD2_CHK3" + _
                        ",@CHD2_CHK4" + _
                        ",@CHD2_CHK5" + _
                        ",@CHD2_REMARKS" + _
                        ",@CHD2_SB_NO" + _
                        ",@CHD2_SB_DT" + _
                        ",@CHD2_SB_TIME" + _
                        ",@CHD2_SB_WEEK_COUNT" + _
                        ",@CHD2_SB_LCT_CD" + _
                        ",@CHD2_AUTOPSY_CHK" + _
                        ",@CHD2_AUTOPSY_NO" + _
                        ",@CHD2_INDUCED_ABORTION_CHK" + _
                        ",@CHD2_MOTHER_CMPC_CHK" + _
                        ",@CHD2_COMMENT" + _
                        ",@CHD3_GENDER_CD" + _
                        ",@CHD3_CB_DT" + _
                        ",@CHD3_CB_TIME" + _
                        ",@CHD3_BLOODTYPE_CD" + _
                        ",@CHD3_RH_CD" + _
                        ",@CHD3_NEWBORN_NO" + _
                        ",@CHD3_PATIENT_NO" + _
                        ",@CHD3_NEWBORN_WEIGHT" + _
                        ",@CHD3_APGARSCORE_1MIN" + _
                        ",@CHD3_APGARSCORE_5MIN" + _
                        ",@CHD3_IMMATURE" + _
                        ",@CHD3_DEFORMITY" + _
                        ",@CHD3_SB" + _
                        ",@CHD3_CB_DIV3" + _
                        ",@CHD3_CB_DIV4" + _
                        ",@CHD3_CB_DIV5" + _
                        ",@CHD3_CB_DIV6" + _
                        ",@CHD3_CHK1" + _
                        ",@CHD3_CHK2" + _
                        ",@CHD3_CHK3" + _
                        ",@CHD3_CHK4" + _
                        ",@CHD3_CHK5" + _
                        ",@CHD3_REMARKS" + _
                        ",@CHD3_SB_NO" + _
                        ",@CHD3_SB_DT" + _
                        ",@CHD3_SB_TIME" + _
                        ",@CHD3_SB_WEEK_COUNT" + _
                        ",@CHD3_SB_LCT_CD" + _
                        ",@CHD3_AUTOPSY_CHK" + _
                        ",@CHD3_AUTOPSY_NO" + _
                        ",@CHD3_INDUCED_ABORTION_CHK" + _
                        ",@CHD3_MOTHER_CMPC_CHK" + _
                        ",@CHD3_COMMENT" + _
                        ",@SPARE01" + _
                        ",@SPARE02" + _
                        ",@SPARE03" + _
                        ",@SPARE04" + _
                        ",@MODULE_CD" + _
                        ",@ERR_CD" + _
                        ",@MESSAGE" + _
                        ",@LASTUPDUSER_CD" + _
                        ",@LASTUPD_DT" + _
                        ",@CHD1_NEWBORN_STATURE" + _
                        ",@CHD2_NEWBORN_STATURE" + _
                        ",@CHD3_NEWBORN_STATURE" + _
                        ")", False)

                ' REG_DT is the time this log row is inserted, taken per line, not the time the
                ' file was opened.
                .setParam("@REG_DT", clsDB.Enum_dbType.dbDateTime)
                ' SERIAL_NO and ERR_FLG are the only integer parameters besides the two date
                ' stamps. SERIAL_NO comes from allProcCount as text.
                .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
                .setParam("@ERR_FLG", clsDB.Enum_dbType.dbInt)
                .setParam("@DATA_TYPE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@DEPT_CD", clsDB.Enum_dbType.dbNVarChar)
                ' Dates such as HSP_DT and CB_DT are logged as text, so an invalid date that
                ' caused the rejection is kept exactly as it arrived.
                .setParam("@HSP_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CB_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@GESTATIONAL_WEEK_COUNT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@GESTATIONAL_DAY_COUNT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD_COUNT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CB_DIV1", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CB_DIV2", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CB_DIV3", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CB_DIV4", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@PREMATURE_BIRTH", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MISCARRIAGE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CB_CHK1", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CB_CHK2", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CB_CHK3", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@BLEEDING_VOLUME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CAESAREAN_OPE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_GENDER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CB_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CB_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_BLOODTYPE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_RH_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_NEWBORN_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' Child weights are logged as text, so an empty value stays empty here, unlike the
                ' "0" written to LORRIRIA_CB_CHILD.
                .setParam("@CHD1_NEWBORN_WEIGHT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_APGARSCORE_1MIN", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_APGARSCORE_5MIN", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_IMMATURE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_DEFORMITY", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_SB", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CB_DIV3", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CB_DIV4", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CB_DIV5", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CB_DIV6", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CHK1", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CHK2", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CHK3", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CHK4", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_CHK5", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_REMARKS", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_SB_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_SB_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_SB_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_SB_WEEK_COUNT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_SB_LCT_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_AUTOPSY_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_AUTOPSY_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_INDUCED_ABORTION_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_MOTHER_CMPC_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD1_COMMENT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_GENDER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CB_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CB_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_BLOODTYPE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_RH_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_NEWBORN_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_NEWBORN_WEIGHT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_APGARSCORE_1MIN", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_APGARSCORE_5MIN", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_IMMATURE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_DEFORMITY", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_SB", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CB_DIV3", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CB_DIV4", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CB_DIV5", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CB_DIV6", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CHK1", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CHK2", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CHK3", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CHK4", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_CHK5", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_REMARKS", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_SB_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_SB_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_SB_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_SB_WEEK_COUNT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_SB_LCT_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_AUTOPSY_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_AUTOPSY_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_INDUCED_ABORTION_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_MOTHER_CMPC_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_COMMENT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_GENDER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CB_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CB_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_BLOODTYPE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_RH_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_NEWBORN_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_NEWBORN_WEIGHT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_APGARSCORE_1MIN", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_APGARSCORE_5MIN", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_IMMATURE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_DEFORMITY", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_SB", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CB_DIV3", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CB_DIV4", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CB_DIV5", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CB_DIV6", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CHK1", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CHK2", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CHK3", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CHK4", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_CHK5", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_REMARKS", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_SB_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_SB_DT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_SB_TIME", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_SB_WEEK_COUNT", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_SB_LCT_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_AUTOPSY_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_AUTOPSY_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_INDUCED_ABORTION_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_MOTHER_CMPC_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_COMMENT", clsDB.Enum_dbType.dbNVarChar)
                ' The spare values are whatever the log object holds; nothing in this class sets
                ' them.
                .setParam("@SPARE01", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SPARE02", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SPARE03", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@SPARE04", clsDB.Enum_dbType.dbNVarChar)
                ' MODULE_CD is set in runProc only for failed lines.
                .setParam("@MODULE_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@ERR_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@MESSAGE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The stature columns are placed last. For V3 records they hold empty strings,
                ' not the "0" written to LORRIRIA_CB_CHILD.
                .setParam("@CHD1_NEWBORN_STATURE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD2_NEWBORN_STATURE", clsDB.Enum_dbType.dbNVarChar)
                .setParam("@CHD3_NEWBORN_STATURE", clsDB.Enum_dbType.dbNVarChar)

                ' Date.Now is read per call, so REG_DT and LASTUPD_DT of one row may differ
                ' slightly.
                .setVal("@REG_DT", Date.Now)
                ' The serial number ties this row to the order in which the line was read from the
                ' file.
                .setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
                ' ERR_FLG is the same value runProc used for counting, so the error rows in the
                ' log match errCount.
                .setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
                .setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
                .setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                .setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)
                .setVal("@HSP_DT", cliOneCsvData.HSP_DT)
                .setVal("@CB_DT", cliOneCsvData.CB_DT)
                .setVal("@GESTATIONAL_WEEK_COUNT", cliOneCsvData.GESTATIONAL_WEEK_COUNT)
                .setVal("@GESTATIONAL_DAY_COUNT", cliOneCsvData.GESTATIONAL_DAY_COUNT)
                .setVal("@CHD_COUNT", cliOneCsvData.CHD_COUNT)
                .setVal("@CB_DIV1", cliOneCsvData.CB_DIV1)
                .setVal("@CB_DIV2", cliOneCsvData.CB_DIV2)
                .setVal("@CB_DIV3", cliOneCsvData.CB_DIV3)
                .setVal("@CB_DIV4", cliOneCsvData.CB_DIV4)
                .setVal("@PREMATURE_BIRTH", cliOneCsvData.PREMATURE_BIRTH)
                .setVal("@MISCARRIAGE", cliOneCsvData.MISCARRIAGE)
                .setVal("@CB_CHK1", cliOneCsvData.CB_CHK1)
                .setVal("@CB_CHK2", cliOneCsvData.CB_CHK2)
                .setVal("@CB_CHK3", cliOneCsvData.CB_CHK3)
                .setVal("@BLEEDING_VOLUME", cliOneCsvData.BLEEDING_VOLUME)
                .setVal("@CAESAREAN_OPE_CD", cliOneCsvData.CAESAREAN_OPE_CD)
                .setVal("@REMARKS", cliOneCsvData.REMARKS)
                .setVal("@CHD1_GENDER_CD", cliOneCsvData.CHD1_GENDER_CD)
                .setVal("@CHD1_CB_DT", cliOneCsvData.CHD1_CB_DT)
                .setVal("@CHD1_CB_TIME", cliOneCsvData.CHD1_CB_TIME)
                .setVal("@CHD1_BLOODTYPE_CD", cliOneCsvData.CHD1_BLOODTYPE_CD)
                .setVal("@CHD1_RH_CD", cliOneCsvData.CHD1_RH_CD)
                .setVal("@CHD1_NEWBORN_NO", cliOneCsvData.CHD1_NEWBORN_NO)
                .setVal("@CHD1_PATIENT_NO", cliOneCsvData.CHD1_PATIENT_NO)
                .setVal("@CHD1_NEWBORN_WEIGHT", cliOneCsvData.CHD1_NEWBORN_WEIGHT)
                .setVal("@CHD1_APGARSCORE_1MIN", cliOneCsvData.CHD1_APGARSCORE_1MIN)
                .setVal("@CHD1_APGARSCORE_5MIN", cliOneCsvData.CHD1_APGARSCORE_5MIN)
                .setVal("@CHD1_IMMATURE", cliOneCsvData.CHD1_IMMATURE)
                .setVal("@CHD1_DEFORMITY", cliOneCsvData.CHD1_DEFORMITY)
                .setVal("@CHD1_SB", cliOneCsvData.CHD1_SB)
                .setVal("@CHD1_CB_DIV3", cliOneCsvData.CHD1_CB_DIV3)
                .setVal("@CHD1_CB_DIV4", cliOneCsvData.CHD1_CB_DIV4)
                .setVal("@CHD1_CB_DIV5", cliOneCsvData.CHD1_CB_DIV5)
                .setVal("@CHD1_CB_DIV6", cliOneCsvData.CHD1_CB_DIV6)
                .setVal("@CHD1_CHK1", cliOneCsvData.CHD1_CHK1)
                .setVal("@CHD1_CHK2", cliOneCsvData.CHD1_CHK2)
                .setVal("@CHD1_CHK3", cliOneCsvData.CHD1_CHK3)
                .setVal("@CHD1_CHK4", cliOneCsvData.CHD1_CHK4)
                .setVal("@CHD1_CHK5", cliOneCsvData.CHD1_CHK5)
                .setVal("@CHD1_REMARKS", cliOneCsvData.CHD1_REMARKS)
                .setVal("@CHD1_SB_NO", cliOneCsvData.CHD1_SB_NO)
                .setVal("@CHD1_SB_DT", cliOneCsvData.CHD1_SB_DT)
                .setVal("@CHD1_SB_TIME", cliOneCsvData.CHD1_SB_TIME)
                .setVal("@CHD1_SB_WEEK_COUNT", cliOneCsvData.CHD1_SB_WEEK_COUNT)
                .setVal("@CHD1_SB_LCT_CD", cliOneCsvData.CHD1_SB_LCT_CD)
                .setVal("@CHD1_AUTOPSY_CHK", cliOneCsvData.CHD1_AUTOPSY_CHK)
                .setVal("@CHD1_AUTOPSY_NO", cliOneCsvData.CHD1_AUTOPSY_NO)
                .setVal("@CHD1_INDUCED_ABORTION_CHK", cliOneCsvData.CHD1_INDUCED_ABORTION_CHK)
                .setVal("@CHD1_MOTHER_CMPC_CHK", cliOneCsvData.CHD1_MOTHER_CMPC_CHK)
                .setVal("@CHD1_COMMENT", cliOneCsvData.CHD1_COMMENT)
                .setVal("@CHD2_GENDER_CD", cliOneCsvData.CHD2_GENDER_CD)
                .setVal("@CHD2_CB_DT", cliOneCsvData.CHD2_CB_DT)
                .setVal("@CHD2_CB_TIME", cliOneCsvData.CHD2_CB_TIME)
                .setVal("@CHD2_BLOODTYPE_CD", cliOneCsvData.CHD2_BLOODTYPE_CD)
                .setVal("@CHD2_RH_CD", cliOneCsvData.CHD2_RH_CD)
                .setVal("@CHD2_NEWBORN_NO", cliOneCsvData.CHD2_NEWBORN_NO)
                .setVal("@CHD2_PATIENT_NO", cliOneCsvData.CHD2_PATIENT_NO)
                .setVal("@CHD2_NEWBORN_WEIGHT", cliOneCsvData.CHD2_NEWBORN_WEIGHT)
                .setVal("@CHD2_APGARSCORE_1MIN", cliOneCsvData.CHD2_APGARSCORE_1MIN)
                .setVal("@CHD2_APGARSCORE_5MIN", cliOneCsvData.CHD2_APGARSCORE_5MIN)
                .setVal("@CHD2_IMMATURE", cliOneCsvData.CHD2_IMMATURE)
                .setVal("@CHD2_DEFORMITY", cliOneCsvData.CHD2_DEFORMITY)
                .setVal("@CHD2_SB", cliOneCsvData.CHD2_SB)
                .setVal("@CHD2_CB_DIV3", cliOneCsvData.CHD2_CB_DIV3)
                .setVal("@CHD2_CB_DIV4", cliOneCsvData.CHD2_CB_DIV4)
                .setVal("@CHD2_CB_DIV5", cliOneCsvData.CHD2_CB_DIV5)
                .setVal("@CHD2_CB_DIV6", cliOneCsvData.CHD2_CB_DIV6)
                .setVal("@CHD2_CHK1", cliOneCsvData.CHD2_CHK1)
                .setVal("@CHD2_CHK2", cliOneCsvData.CHD2_CHK2)
                .setVal("@CHD2_CHK3", cliOneCsvData.CHD2_CHK3)
                .setVal("@CHD2_CHK4", cliOneCsvData.CHD2_CHK4)
                .setVal("@CHD2_CHK5", cliOneCsvData.CHD2_CHK5)
                .setVal("@CHD2_REMARKS", cliOneCsvData.CHD2_REMARKS)
                .setVal("@CHD2_SB_NO", cliOneCsvData.CHD2_SB_NO)
                .setVal("@CHD2_SB_DT", cliOneCsvData.CHD2_SB_DT)
                .setVal("@CHD2_SB_TIME", cliOneCsvData.CHD2_SB_TIME)
                .setVal("@CHD2_SB_WEEK_COUNT", cliOneCsvData.CHD2_SB_WEEK_COUNT)
                .setVal("@CHD2_SB_LCT_CD", cliOneCsvData.CHD2_SB_LCT_CD)
                .setVal("@CHD2_AUTOPSY_CHK", cliOneCsvData.CHD2_AUTOPSY_CHK)
                .setVal("@CHD2_AUTOPSY_NO", cliOneCsvData.CHD2_AUTOPSY_NO)
                .setVal("@CHD2_INDUCED_ABORTION_CHK", cliOneCsvData.CHD2_INDUCED_ABORTION_CHK)
                .setVal("@CHD2_MOTHER_CMPC_CHK", cliOneCsvData.CHD2_MOTHER_CMPC_CHK)
                .setVal("@CHD2_COMMENT", cliOneCsvData.CHD2_COMMENT)
                .setVal("@CHD3_GENDER_CD", cliOneCsvData.CHD3_GENDER_CD)
                .setVal("@CHD3_CB_DT", cliOneCsvData.CHD3_CB_DT)
                .setVal("@CHD3_CB_TIME", cliOneCsvData.CHD3_CB_TIME)
                .setVal("@CHD3_BLOODTYPE_CD", cliOneCsvData.CHD3_BLOODTYPE_CD)
                .setVal("@CHD3_RH_CD", cliOneCsvData.CHD3_RH_CD)
                .setVal("@CHD3_NEWBORN_NO", cliOneCsvData.CHD3_NEWBORN_NO)
                .setVal("@CHD3_PATIENT_NO", cliOneCsvData.CHD3_PATIENT_NO)
                .setVal("@CHD3_NEWBORN_WEIGHT", cliOneCsvData.CHD3_NEWBORN_WEIGHT)
                .setVal("@CHD3_APGARSCORE_1MIN", cliOneCsvData.CHD3_APGARSCORE_1MIN)
                .setVal("@CHD3_APGARSCORE_5MIN", cliOneCsvData.CHD3_APGARSCORE_5MIN)
                .setVal("@CHD3_IMMATURE", cliOneCsvData.CHD3_IMMATURE)
                .setVal("@CHD3_DEFORMITY", cliOneCsvData.CHD3_DEFORMITY)
                .setVal("@CHD3_SB", cliOneCsvData.CHD3_SB)
                .setVal("@CHD3_CB_DIV3", cliOneCsvData.CHD3_CB_DIV3)
                .setVal("@CHD3_CB_DIV4", cliOneCsvData.CHD3_CB_DIV4)
                .setVal("@CHD3_CB_DIV5", cliOneCsvData.CHD3_CB_DIV5)
                .setVal("@CHD3_CB_DIV6", cliOneCsvData.CHD3_CB_DIV6)
                .setVal("@CHD3_CHK1", cliOneCsvData.CHD3_CHK1)
                .setVal("@CHD3_CHK2", cliOneCsvData.CHD3_CHK2)
                .setVal("@CHD3_CHK3", cliOneCsvData.CHD3_CHK3)
                .setVal("@CHD3_CHK4", cliOneCsvData.CHD3_CHK4)
                .setVal("@CHD3_CHK5", cliOneCsvData.CHD3_CHK5)
                .setVal("@CHD3_REMARKS", cliOneCsvData.CHD3_REMARKS)
                .setVal("@CHD3_SB_NO", cliOneCsvData.CHD3_SB_NO)
                .setVal("@CHD3_SB_DT", cliOneCsvData.CHD3_SB_DT)
                .setVal("@CHD3_SB_TIME", cliOneCsvData.CHD3_SB_TIME)
                .setVal("@CHD3_SB_WEEK_COUNT", cliOneCsvData.CHD3_SB_WEEK_COUNT)
                .setVal("@CHD3_SB_LCT_CD", cliOneCsvData.CHD3_SB_LCT_CD)
                .setVal("@CHD3_AUTOPSY_CHK", cliOneCsvData.CHD3_AUTOPSY_CHK)
                .setVal("@CHD3_AUTOPSY_NO", cliOneCsvData.CHD3_AUTOPSY_NO)
                .setVal("@CHD3_INDUCED_ABORTION_CHK", cliOneCsvData.CHD3_INDUCED_ABORTION_CHK)
                .setVal("@CHD3_MOTHER_CMPC_CHK", cliOneCsvData.CHD3_MOTHER_CMPC_CHK)
                .setVal("@CHD3_COMMENT", cliOneCsvData.CHD3_COMMENT)
                .setVal("@SPARE01", cliOneCsvData.SPARE01)
                .setVal("@SPARE02", cliOneCsvData.SPARE02)
                .setVal("@SPARE03", cliOneCsvData.SPARE03)
                .setVal("@SPARE04", cliOneCsvData.SPARE04)
                ' MODULE_CD, ERR_CD and MESSAGE together describe the first failure met by the
                ' line. For an accepted line they keep the values left by clear().
                .setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
                .setVal("@ERR_CD", cliOneCsvData.ERR_CD)
                .setVal("@MESSAGE", cliOneCsvData.MESSAGE)
                ' The user is the form's _userID, the same user that the data tables receive.
                .setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                .setVal("@LASTUPD_DT", Date.Now)
                ' The stature values are logged as read from a V4 line, or as the empty strings
                ' setV3Cls assigned.
                .setVal("@CHD1_NEWBORN_STATURE", cliOneCsvData.CHD1_NEWBORN_STATURE)
                .setVal("@CHD2_NEWBORN_STATURE", cliOneCsvData.CHD2_NEWBORN_STATURE)
                .setVal("@CHD3_NEWBORN_STATURE", cliOneCsvData.CHD3_NEWBORN_STATURE)

                ' Called without a transaction argument, after exeSQL has already committed or
                ' rolled back. The log row is therefore written whether or not the data change
                ' succeeded.
                .execNonQuery()

            End With

        Catch ex As Exception

            ' An exception here escapes runProc's loop and ends the run, even though the line's
            ' data may already be committed.
            Throw

        End Try

    End Sub

#End Region
#End Region
End Class
