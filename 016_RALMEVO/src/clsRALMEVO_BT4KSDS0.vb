' Imports a CSV of lending items (管理物) into LORRIRIA_LENDITM one row at a time and records the
' outcome of each row in MTT_IMP_LOG_LENDITM. runProc drives the loop. The field count picks
' setV3Cls or setV4Cls to fill a reusable log object, and chkCSV then checks lengths, required
' fields and formats. setData copies the values into a reusable table object and resolves
' HSP_HISTORY_NO and CH_NO from a history lookup, and exeSQL inserts or updates inside its own
' transaction. Both reusable objects are cleared at the top of each iteration, so nothing from one
' row carries into the next. Whatever stage a row stops at, setSqlParam_MTT_IMP_LOG still writes
' its log row, and the counts reach the form through BeginInvoke and the returned clsThread.
#Region " Option "

Option Explicit On
Option Strict On

#End Region

#Region " Import "

#Region " システム "

Imports System
Imports System.Data
Imports System.Collections.Generic

Imports Microsoft.VisualBasic.FileIO

#End Region

#Region " 自システム "

Imports TELREMEX
Imports BRIVIVEL
Imports XCM.Data

#End Region

#End Region

''' <summary>
''' 管理物
''' </summary>
''' <history>
''' </history>
Public Class clsRALMEVO_BT4KSDS0
  Inherits clsRALMEVO_BT4

  ''' <summary>
  ''' 各レイアウトCSV項目数
  ''' </summary>
  ''' <remarks></remarks>
  Private Enum ENUM_CSV_CNT As Integer
    ''' <summary>
    ''' V3レイアウトCSV項目数
    ''' </summary>
    ''' <remarks></remarks>
    V3 = 29
    ''' <summary>
    ''' V4レイアウトCSV項目数
    ''' </summary>
    ''' <remarks></remarks>
    V4 = 30
  End Enum


#Region " コンストラクタ "

  ''' <summary>
  ''' コンストラクタ
  ''' </summary>
  ''' <param name="cliRALMEVO010F010">メイン画面Formクラス</param>
  ''' <param name="csvFileName">ファイル名</param>
  ''' <history>
  ''' </history>
  Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO.RALMEVO010F010, ByVal csvFileName As String)
    ' The form and file name go to the base constructor. runProc reads them back as
    ' Me.cliRALMEVO010F010, for the total count, the progress callback and the user ID, and as
    ' Me.csvFileName, for the file to open.
    MyBase.New(cliRALMEVO010F010, csvFileName)
  End Sub

#End Region


  ''' <summary>
  ''' 連携処理メイン
  ''' </summary>
  ''' <returns>スレッドクラス</returns>
  ''' <history>
  ''' </history>
  Public Function runProc() As clsThread

    ' Reads the CSV row by row, validates each row, writes it to LORRIRIA_LENDITM and logs every row
    ' to MTT_IMP_LOG_LENDITM, reporting progress to the form. Returns the normal, error and
    ' processed counts.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                    "システム連携", "管理物連携", "【管理物】連携処理 Start")

    ' Total used for the progress bar and the final log line. It comes from the form's label text
    ' rather than from counting the file, so it can differ from the rows actually read: a label of
    ' 100 and a file of 98 rows ends with procCnt at 98.
    Dim allCnt As Long = 0
    ' Rows that passed every stage. Each row that finishes the loop body increments exactly one of
    ' normalCnt and errCnt, so the two add up to procCnt.
    Dim normalCnt As Long = 0
    ' Rows that stopped at any stage: a bad field count, a malformed line, a failed check, a
    ' missing history row or a failed write.
    Dim errCnt As Long = 0
    ' One-based row number, incremented before the row is read, so rows that fail to parse are
    ' numbered too. It becomes the log's SERIAL_NO and drives the progress interval.
    Dim procCnt As Integer = 0

    ' Fields of the current row. setV4Cls trims this same array in place.
    Dim oneCsv As String()

    ' Filled with the three counts only after the loop ends without an exception. An exception
    ' leaves runProc by rethrow, so no partial counts are ever returned.
    Dim thrData As New clsThread '戻り値

    'デリゲート用文字
    Dim cntAdd As RALMEVO.RALMEVO010F010.CntSet_Delegate

    ' Every exception is rethrown below after the Using blocks have disposed the database, parser
    ' and data objects. If the label text is not numeric, CInt throws here before any file is
    ' opened.
    Try
#Region " 総数取得 "

      '総数取得
      allCnt = CInt(Me.cliRALMEVO010F010.lbl133RALMEVO010F010.Text)

      '進捗件数設定間隔取得
      Me.CST_MOD_CNT = getModCount(allCnt)

      ' Bound to the form's CntSet and invoked with BeginInvoke. The update is posted to the
      ' form's thread, so the import does not wait for the screen to redraw.
      cntAdd = New RALMEVO.RALMEVO010F010.CntSet_Delegate(AddressOf Me.cliRALMEVO010F010.CntSet)

#End Region

      'DB検索
      Using cliXCM_DB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

        'メモリ解放される
        '構造体クラス生成
        Using cliImpLogData As New clsRALMEVO_MTT_IMP_LOG_LENDITM 'cliLogコレクションクラス

          ' Holds the values for one LORRIRIA_LENDITM row. setData fills it and exeSQL writes it.
          Using cliLORRIRIA_LENDITM As New clsRALMEVO_LORRIRIA_LENDITM
            ' Wraps the CSV file. The parser it returns is disposed first, because the inner Using
            ' ends first.
            Using cliCSV As New clsCSV(Me.csvFileName) 'CSVを管理するクラス
              ' TextFieldParser returns one record per ReadFields call and raises
              ' MalformedLineException for a line it cannot split.
              Using txtFP As TextFieldParser = cliCSV.getCSV() '標準クラス(Microsoft.VisualBasic.FileIO)

#Region " 値セット処理＆更新処理 "

                ' Each pass handles one record: it is counted, checked, written and logged before
                ' the next one is read.
                While Not txtFP.EndOfData

                  '処理件数加算
                  procCnt += 1

                  'IMP_LOG初期化
                  cliImpLogData.clear()
                  ' Clearing both objects first means a row that fails early, such as an
                  ' unsplittable line, is logged with empty data fields rather than with the
                  ' previous row's values.
                  cliLORRIRIA_LENDITM.clear()

                  ' Only MalformedLineException becomes a row error here. Any other exception from
                  ' reading or mapping ends the whole import.
                  Try

                    'データ読込み
                    oneCsv = txtFP.ReadFields()

                    '項目数でV3/V4設定を判断
                    Select Case oneCsv.Length
                      ' 29 fields selects the V3 mapping, which copies the fields as read.
                      Case ENUM_CSV_CNT.V3
                        setV3Cls(oneCsv, cliImpLogData)
                      ' 30 fields selects the V4 mapping, which first removes NUL characters and
                      ' trailing spaces.
                      Case ENUM_CSV_CNT.V4
                        setV4Cls(oneCsv, cliImpLogData)
                      ' Any other count, such as 28 or 31 fields, fails the row with E0026. Its
                      ' data fields stay empty from clear(), and the row still goes through
                      ' counting and logging below.
                      Case Else
                        ' With ERR_FLG at the error value, every later stage of the ElseIf chain
                        ' below is skipped for this row.
                        cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                        cliImpLogData.ERR_CD = "E0026"
                        cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD)
                    End Select

                  Catch txtEx As MalformedLineException
                    ' A line the parser cannot split fails with E0035, and "データの形式" fills the
                    ' message placeholder.
                    cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                    cliImpLogData.ERR_CD = "E0035"
                    cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD, _
                                                                    "データの形式")
                  End Try

                  'CSVシリアルセット
                  cliImpLogData.SERIAL_NO = procCnt.ToString

                  'エラーチェック
                  If cliImpLogData.ERR_FLG = cstERR_FLG_ERR Then

                    'CSVチェック処理中にエラー
                  ElseIf Not Me.chkCSV(cliImpLogData) Then

                    'CSV値設定処理 ＆ エラーチェック
                  ElseIf Not Me.setData(cliXCM_DB, cliImpLogData, cliLORRIRIA_LENDITM) Then

                    'DB更新処理
                  ElseIf Me.exeSQL(cliXCM_DB, cliLORRIRIA_LENDITM) <> Enum_ExeReturnFlg.eExecute Then
                    ' The ElseIf chain stops at the first failing stage: a parse or count error
                    ' skips chkCSV, a chkCSV failure skips setData, and a setData failure skips
                    ' the write. setData writes its own code and message, and chkCSV hands the
                    ' three error fields to its check helpers. A failed write only sets the flag
                    ' here, so ERR_CD and MESSAGE stay as the earlier stages left them.
                    cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                  End If

                  '処理件数加算
                  If cliImpLogData.ERR_FLG = cstERR_FLG_CORRECT Then
                    ' Only a row whose flag still holds the correct value after all stages counts
                    ' as normal.
                    normalCnt += 1

                  Else
                    ' Error rows also get the form's type name in MODULE_CD. Normal rows keep
                    ' whatever clear() left there.
                    errCnt += 1

                    'エラー有り
                    cliImpLogData.MODULE_CD = GetType(RALMEVO.RALMEVO010F010).Name

                  End If

                  'DB取込ログ登録処理
                  Me.setSqlParam_MTT_IMP_LOG(cliXCM_DB, cliImpLogData)

                  '指定された件数でプログレスバーを更新
                  If procCnt Mod Me.CST_MOD_CNT = 0 OrElse procCnt = allCnt Then
                    ' Posts progress every CST_MOD_CNT rows and at the row equal to allCnt. With
                    ' CST_MOD_CNT 10 and allCnt 25, posts happen at rows 10, 20 and 25. If the
                    ' file actually has 23 rows, the last post is at row 20 and the form never
                    ' receives the final 3. The counts are passed as their values at the moment of
                    ' the call.
                    Me.cliRALMEVO010F010.BeginInvoke(cntAdd, _
                                                 RALMEVO.RALMEVO010F010.Enum_RENKEI_SYORI.eLENDITEM, False, allCnt, normalCnt, errCnt, procCnt)
                  End If


                End While

#End Region
                ' The read count logged here is allCnt from the label, not procCnt, so it reports
                ' the expected total rather than the rows processed.
                clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                                "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携", String.Format("管理物，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2})", allCnt, normalCnt, errCnt))

                'クラスに格納
                thrData.NormalCount = normalCnt               '正常件数
                thrData.ErrorCount = errCnt                   'エラー件数
                ' ProcessCount is the number of records read, including those that failed to
                ' parse.
                thrData.ProcessCount = procCnt               '処理件数

              End Using
            End Using

          End Using
        End Using
      End Using

    Catch ex As Exception
      ' Rethrowing keeps the original stack trace. Rows already committed by exeSQL stay in the
      ' database.
      Throw

    Finally

      ' Cleared in Finally, so this runs on both the normal path and the exception path.
      oneCsv = Nothing
      cntAdd = Nothing
    End Try

    '返却
    Return thrData

  End Function

  ''' <summary>
  ''' Copies the common values from the log object into the table object, then looks up the history
  ''' row matching the patient, department and date for the row's DATA_TYPE, and takes
  ''' HSP_HISTORY_NO and CH_NO from it. It returns False with E0015 when nothing matches and True
  ''' otherwise. Values are copied as strings; conversion to numbers and dates happens only when
  ''' setSqlParam_LORRIRIA_LENDITM binds them. runProc calls it only after chkCSV has passed.
  ''' </summary>
  Private Function setData(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_LENDITM, ByVal cliLORRIRIA_LENDITM As clsRALMEVO_LORRIRIA_LENDITM) As Boolean
    clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                    "システム連携", "管理物連携", "【管理物】DB内データと整合性チェック + 更新用領域にセット Start")

    ' Every exception is rethrown. Only a missing history row is reported through the return
    ' value.
    Try

#Region " 共通処理 "

      '以下はどのパターンでも共通

      '患者ID
      cliLORRIRIA_LENDITM.PATIENT_NO = cliOneCsvData.PATIENT_NO
      'レコード数
      cliLORRIRIA_LENDITM.RECORD_COUNT = cliOneCsvData.RECORD_COUNT
      'レコード受領日
      cliLORRIRIA_LENDITM.RECORD_RECEIPT_DT = cliOneCsvData.RECORD_RECEIPT_DT
      'レコード受領者
      cliLORRIRIA_LENDITM.RECORD_RECIPIENT_CD = cliOneCsvData.RECORD_RECIPIENT_CD
      'レコード保管者
      cliLORRIRIA_LENDITM.RECORD_KEEPLCT_CD = cliOneCsvData.RECORD_KEEPLCT_CD
      'レコード保管状態
      cliLORRIRIA_LENDITM.RECORD_ARG_STATUS_CD = cliOneCsvData.RECORD_ARG_STATUS_CD
      'レコード所在
      cliLORRIRIA_LENDITM.RECORD_MNGSTATUS_CD = cliOneCsvData.RECORD_MNGSTATUS_CD
      'サマリー数
      cliLORRIRIA_LENDITM.SUMMARY_COUNT = cliOneCsvData.SUMMARY_COUNT
      'サマリー原本受領日
      cliLORRIRIA_LENDITM.SUMMARY_RECEIPT_DT = cliOneCsvData.SUMMARY_RECEIPT_DT
      'サマリー原本保管者
      cliLORRIRIA_LENDITM.SUMMARY_KEEPLCT_CD = cliOneCsvData.SUMMARY_KEEPLCT_CD
      'サマリー著者
      cliLORRIRIA_LENDITM.SUMMARY_MAKER_CD = cliOneCsvData.SUMMARY_MAKER_CD
      'サマリー原本所在
      cliLORRIRIA_LENDITM.SUMMARY_MNGSTATUS_CD = cliOneCsvData.SUMMARY_MNGSTATUS_CD
      'その他1の数
      cliLORRIRIA_LENDITM.OTHER1_COUNT = cliOneCsvData.OTHER1_COUNT
      'その他1原本受領日
      cliLORRIRIA_LENDITM.OTHER1_RECEIPT_DT = cliOneCsvData.OTHER1_RECEIPT_DT
      'その他1原本保管者
      cliLORRIRIA_LENDITM.OTHER1_KEEPLCT_CD = cliOneCsvData.OTHER1_KEEPLCT_CD
      'その他1原本所在
      cliLORRIRIA_LENDITM.OTHER1_MNGSTATUS_CD = cliOneCsvData.OTHER1_MNGSTATUS_CD
      'その他2の数
      cliLORRIRIA_LENDITM.OTHER2_COUNT = cliOneCsvData.OTHER2_COUNT
      'その他2原本受領日
      cliLORRIRIA_LENDITM.OTHER2_RECEIPT_DT = cliOneCsvData.OTHER2_RECEIPT_DT
      'その他2原本保管者
      cliLORRIRIA_LENDITM.OTHER2_KEEPLCT_CD = cliOneCsvData.OTHER2_KEEPLCT_CD
      'その他2原本所在
      cliLORRIRIA_LENDITM.OTHER2_MNGSTATUS_CD = cliOneCsvData.OTHER2_MNGSTATUS_CD
      'その他3の数
      cliLORRIRIA_LENDITM.OTHER3_COUNT = cliOneCsvData.OTHER3_COUNT
      'その他3原本受領日
      cliLORRIRIA_LENDITM.OTHER3_RECEIPT_DT = cliOneCsvData.OTHER3_RECEIPT_DT
      'その他3原本保管者
      cliLORRIRIA_LENDITM.OTHER3_KEEPLCT_CD = cliOneCsvData.OTHER3_KEEPLCT_CD
      'その他3原本所在
      cliLORRIRIA_LENDITM.OTHER3_MNGSTATUS_CD = cliOneCsvData.OTHER3_MNGSTATUS_CD
      'サマリー承認日

      cliLORRIRIA_LENDITM.SUMMARY_APPROVAL_DT = String.Empty

#End Region

      ' The three search values start empty and stay empty for any type the Select below does not
      ' set, so a type C row passes an empty department and empty dates to the lookup.
      Dim dept_cd As String = String.Empty         '診療科コード
      Dim hspdt As String = String.Empty           '入院年月日
      Dim hspdt_end As String = String.Empty       '退院年月日


      '自分のタイプによって外来/入院を分岐
      Select Case cliOneCsvData.DATA_TYPE
        ' For A and B, HSP_DT is sent as the admission date.
        Case "A", "B"
          hspdt = cliOneCsvData.HSP_DT
          dept_cd = cliOneCsvData.DEPT_CD
        ' For D and E, the same HSP_DT field is sent as the discharge date instead, so one CSV
        ' column serves both kinds of search.
        Case "D", "E"
          hspdt_end = cliOneCsvData.HSP_DT
          dept_cd = cliOneCsvData.DEPT_CD
        ' Type C sends only the patient, with the department and both dates empty.
        Case "C"       '外来レコード
          '未設定
      End Select

#Region " MTI検索 "

      ' The DataTable is disposed at End Using. Only its first row is read below.
      Using result As DataTable = getSqlParam_LORRIRIA_CH(pDb,
                                                     cliOneCsvData.PATIENT_NO,
                                                     dept_cd,
                                                     hspdt,
                                                     hspdt_end)          '検索結果返却

        ' With no matching history row, the row fails with E0015 and nothing is written to
        ' LORRIRIA_LENDITM.
        If result.Rows.Count = 0 Then
          ' This leaves cliLORRIRIA_LENDITM partly filled. runProc skips exeSQL when this returns
          ' False, and the next iteration clears the object.
          cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
          cliOneCsvData.ERR_CD = "E0015"
          ' The message gets "対象の科歴情報" for its first placeholder and Nothing for the second.
          cliOneCsvData.MESSAGE = Me.cliClsMsg.getMessage(cliOneCsvData.ERR_CD, New String() {"対象の科歴情報", Nothing})
          Return False
        Else

          Select Case cliOneCsvData.DATA_TYPE
            ' Start and end rows take the history number from the first match and always use CH_NO
            ' "0".
            Case "A", "D"     '開始・終了
              cliLORRIRIA_LENDITM.HSP_HISTORY_NO = result.Rows(0)("HSP_HISTORY_NO").ToString
              cliLORRIRIA_LENDITM.CH_NO = "0"
            ' Intermediate rows take both keys from the first match. If the lookup returns several
            ' rows, the query's order decides which one is used.
            Case "B", "E"     '中間
              cliLORRIRIA_LENDITM.HSP_HISTORY_NO = result.Rows(0)("HSP_HISTORY_NO").ToString
              cliLORRIRIA_LENDITM.CH_NO = result.Rows(0)("CH_NO").ToString
            ' Type C stores 0 for both keys, so every type C row for a patient resolves to the
            ' same LORRIRIA_LENDITM key, and a later row updates the earlier one.
            Case "C"     '外来
              ' Type C does not use the lookup result, yet it still fails with E0015 above when
              ' the lookup returns no row.
              cliLORRIRIA_LENDITM.HSP_HISTORY_NO = "0"
              cliLORRIRIA_LENDITM.CH_NO = "0"
          End Select
        End If
      End Using
#End Region

      ' True means both keys are set and the object is ready for exeSQL.
      Return True

    Catch ex As Exception
      '上位で対応
      Throw
    End Try
  End Function

  ''' <summary>
  ''' [CSVチェック]
  ''' </summary>
  ''' <param name="cliOneCsvData">[I/O] ログ書込クラス</param>
  ''' <returns>処理結果</returns>
  ''' <history>
  ''' </history>
  Private Function chkCSV(ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_LENDITM) As Boolean

    ' Checks run in layers. chkCsvDisit first tests the length of every column together. The loop
    ' then runs, column by column, a conditional required check followed by a format check, and
    ' the first failure returns False.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                    "システム連携", "管理物連携", "【管理物】CSVチェック処理 Start")

#Region " 変数定義 "
    '桁数定義List
    Dim listDisit As List(Of Integer) = Nothing
    ' Field values in CSV column order, indexes 0 to 26, so the loop index cntCnt is the column
    ' position the Select Case branches below refer to.
    Dim listCSVLabel As List(Of String) = Nothing

    Dim flgRequire As Boolean       '必須ﾌﾗｸﾞ

    Dim cntCnt As Integer           'ループカウント

    Dim clsErr As Exception = Nothing

    ' Allowed DATA_TYPE values, passed to chkCsvDATA_TYPE.
    Dim lineCheck As Char() = New Char() {"A"c, "B"c, "C"c, "D"c, "E"c}
#End Region

    Try

#Region " CSV項目 "

      ' Passed to chkCsvDisit side by side with the list from setInputDisit. Both are written in
      ' the same column order.
      listCSVLabel = New List(Of String)

      ' Index 0, DATA_TYPE: always required and checked against lineCheck.
      listCSVLabel.Add(cliOneCsvData.DATA_TYPE)
      ' Index 1, patient ID: always required.
      listCSVLabel.Add(cliOneCsvData.PATIENT_NO)
      ' Index 2, department: required except for type C.
      listCSVLabel.Add(cliOneCsvData.DEPT_CD)
      ' Index 3, HSP_DT: required and date-checked except for type C.
      listCSVLabel.Add(cliOneCsvData.HSP_DT)
      ' Index 4, RECORD_COUNT. When it is non-empty, indexes 5 and 9 become required.
      listCSVLabel.Add(cliOneCsvData.RECORD_COUNT)
      ' Index 5, RECORD_RECEIPT_DT: also date-checked.
      listCSVLabel.Add(cliOneCsvData.RECORD_RECEIPT_DT)
      listCSVLabel.Add(cliOneCsvData.RECORD_RECIPIENT_CD)
      listCSVLabel.Add(cliOneCsvData.RECORD_KEEPLCT_CD)
      listCSVLabel.Add(cliOneCsvData.RECORD_ARG_STATUS_CD)
      ' Index 9, RECORD_MNGSTATUS_CD.
      listCSVLabel.Add(cliOneCsvData.RECORD_MNGSTATUS_CD)
      ' Index 10, SUMMARY_COUNT. When it is non-empty, indexes 11 and 14 become required.
      listCSVLabel.Add(cliOneCsvData.SUMMARY_COUNT)
      ' Index 11: date-checked.
      listCSVLabel.Add(cliOneCsvData.SUMMARY_RECEIPT_DT)
      listCSVLabel.Add(cliOneCsvData.SUMMARY_KEEPLCT_CD)
      listCSVLabel.Add(cliOneCsvData.SUMMARY_MAKER_CD)
      listCSVLabel.Add(cliOneCsvData.SUMMARY_MNGSTATUS_CD)
      ' Index 15, OTHER1_COUNT. When it is non-empty, indexes 16 and 18 become required.
      listCSVLabel.Add(cliOneCsvData.OTHER1_COUNT)
      listCSVLabel.Add(cliOneCsvData.OTHER1_RECEIPT_DT)
      listCSVLabel.Add(cliOneCsvData.OTHER1_KEEPLCT_CD)
      listCSVLabel.Add(cliOneCsvData.OTHER1_MNGSTATUS_CD)
      ' Index 19, OTHER2_COUNT. When it is non-empty, indexes 20 and 22 become required.
      listCSVLabel.Add(cliOneCsvData.OTHER2_COUNT)
      listCSVLabel.Add(cliOneCsvData.OTHER2_RECEIPT_DT)
      listCSVLabel.Add(cliOneCsvData.OTHER2_KEEPLCT_CD)
      listCSVLabel.Add(cliOneCsvData.OTHER2_MNGSTATUS_CD)
      ' Index 23, OTHER3_COUNT. When it is non-empty, indexes 24 and 26 become required.
      listCSVLabel.Add(cliOneCsvData.OTHER3_COUNT)
      listCSVLabel.Add(cliOneCsvData.OTHER3_RECEIPT_DT)
      listCSVLabel.Add(cliOneCsvData.OTHER3_KEEPLCT_CD)
      ' Index 26 is the last column checked. Layout fields beyond it are not validated.
      listCSVLabel.Add(cliOneCsvData.OTHER3_MNGSTATUS_CD)

#End Region

#Region " 桁数定義 "

      '桁数定義を呼び出す
      listDisit = Me.setInputDisit()

#End Region

      '桁数・必須ﾁｪｯｸ
      If Not Me.chkCsvDisit(listCSVLabel, _
                            listDisit, _
                            cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, Nothing) Then
        ' A length failure stops the row before any required or format check runs.
        Return False

      End If

      'CSV項目分ループ開始
      For cntCnt = 0 To listCSVLabel.Count - 1

        '必須チェック
        flgRequire = False

        ' Decides for each column whether an empty value is an error. A count column is never
        ' required itself, but a non-empty count makes its receipt date and location columns
        ' required. For example, RECORD_COUNT "2" with an empty RECORD_RECEIPT_DT fails at index
        ' 5.
        Select Case cntCnt
          Case 0, 1  '種別、患者ID
            flgRequire = True
          ' Department and HSP_DT are required for A, B, D and E, which need them for the history
          ' lookup in setData.
          Case 2, 3  '科コード、年月日
            If Not cliOneCsvData.DATA_TYPE.Equals("C") Then
              flgRequire = True
            End If
          ' Indexes 5 and 9 are RECORD_RECEIPT_DT and RECORD_MNGSTATUS_CD, required when
          ' RECORD_COUNT has a value.
          Case 5, 9  '(必)レコード受領日、(必)レコード所在
            If Not String.IsNullOrEmpty(cliOneCsvData.RECORD_COUNT) Then
              flgRequire = True
            End If
          ' Indexes 11 and 14 are SUMMARY_RECEIPT_DT and SUMMARY_MNGSTATUS_CD, required when
          ' SUMMARY_COUNT has a value.
          Case 11, 14  '(必)サマリー数、(必)サマリー所在
            If Not String.IsNullOrEmpty(cliOneCsvData.SUMMARY_COUNT) Then
              flgRequire = True
            End If
          ' Indexes 16 and 18 are OTHER1_RECEIPT_DT and OTHER1_MNGSTATUS_CD.
          Case 16, 18  '(必)その他1の数、(必)その他1原本所在
            If Not String.IsNullOrEmpty(cliOneCsvData.OTHER1_COUNT) Then
              flgRequire = True
            End If
          ' Indexes 20 and 22 are the OTHER2 receipt date and location.
          Case 20, 22  '(必)その他2の数、(必)その他2原本所在
            If Not String.IsNullOrEmpty(cliOneCsvData.OTHER2_COUNT) Then
              flgRequire = True
            End If
          ' Indexes 24 and 26 are the OTHER3 receipt date and location.
          Case 24, 26  '(必)その他3の数、(必)その他3原本所在
            If Not String.IsNullOrEmpty(cliOneCsvData.OTHER3_COUNT) Then
              flgRequire = True
            End If
          ' Every other column, including the keeper and recipient codes, may be empty.
          Case Else
            flgRequire = False
        End Select

        ' The required check runs before the format check for the same column, so an empty
        ' required date is reported as missing rather than as a bad date.
        If flgRequire Then
          If Not Me.chkCsvRequiredItem(listCSVLabel(cntCnt), _
                                       cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
            '必須ｴﾗｰで終了
            Return False
          End If

        End If

        ' Format checks for these columns run whether or not the required check applied.
        Select Case cntCnt

          Case 0 '種別
            ' The type must be one of the five letters in lineCheck.
            If Not Me.chkCsvDATA_TYPE(listCSVLabel(cntCnt), lineCheck, _
                                   cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
              Return False
            End If

          Case 1 '患者ID
            If Not Me.chkCsvPATIENT_NO(listCSVLabel(cntCnt), _
                                       cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
              Return False
            End If

          ' Indexes 3, 5, 11, 16, 20 and 24 are HSP_DT and the five receipt dates.
          Case 3, 5, 11, 16, 20, 24 '年月日
            ' Type C skips the date check on HSP_DT only; its receipt dates are still checked.
            If cntCnt = 3 AndAlso cliOneCsvData.DATA_TYPE.Equals("C") Then

            Else
              If Not Me.chkCsvDate(listCSVLabel(cntCnt), _
                                   cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then
                Return False
              End If

            End If

        End Select
      Next

      ' Reached only when every column has passed.
      Return True

    Catch ex As Exception

      '上位でキャッチ
      Throw

    Finally
      ' The lists are cleared in Finally, so this also happens when a helper throws.
      If Not listDisit Is Nothing Then
        listDisit.Clear()
      End If
      listDisit = Nothing

      If Not listCSVLabel Is Nothing Then
        listCSVLabel.Clear()
      End If
      listCSVLabel = Nothing

      lineCheck = Nothing

    End Try

  End Function

  ''' <summary>
  ''' 各項目桁数定義
  ''' </summary>
  ''' <returns>各項目桁数</returns>
  ''' <history>
  ''' </history>
  Private Function setInputDisit() As List(Of Integer)

    ' Builds the maximum length of each column, in CSV order, for chkCsvDisit. The list is rebuilt
    ' on every call, which means once per row.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                    "システム連携", "管理物連携", "【管理物】桁数定義 Start")

    Dim listDisit As List(Of Integer) = Nothing

    Try
      ' 30 entries: the 27 columns read by setV3Cls and setV4Cls, then three spare entries of
      ' length 1.
      listDisit = New List(Of Integer)

      ' One character for DATA_TYPE.
      listDisit.Add(1)       '1	処理区分
      ' Patient ID, up to 10 characters.
      listDisit.Add(10)      '2	（必）患者ID
      listDisit.Add(2)       '3	（必）科コード
      ' Date columns allow 10 characters.
      listDisit.Add(10)      '4	（必）　年月日
      ' Count columns allow 10 characters.
      listDisit.Add(10)      '5	【レコード】（必）数
      listDisit.Add(10)      '6	【レコード】レコード受領日
      listDisit.Add(8)       '7	【レコード】レコード受領者
      listDisit.Add(3)       '8	【レコード】（必）レコード保管者
      listDisit.Add(2)       '9	【レコード】レコード保管状態
      listDisit.Add(2)       '10	【レコード】（必）レコード所在
      listDisit.Add(10)      '11	【サマリー】（必）数
      listDisit.Add(10)      '12	【サマリー】サマリー原本受領日
      listDisit.Add(3)      '13	【サマリー】サマリー原本保管者
      listDisit.Add(8)       '14	【サマリー】サマリー著者
      listDisit.Add(2)       '15	【サマリー】（必）サマリー原本所在
      listDisit.Add(10)      '16	【その他1】（必）数
      listDisit.Add(10)      '17	【その他1】その他1原本受領日
      listDisit.Add(3)      '18	【その他1】その他1原本保管者
      listDisit.Add(2)       '19	【その他1】（必）その他1原本所在
      listDisit.Add(10)      '20	【その他2】（必）数
      listDisit.Add(10)      '21	【その他2】その他2原本受領日
      listDisit.Add(3)      '22	【その他2】その他2原本保管者
      listDisit.Add(2)       '23	【その他2】（必）その他2原本所在
      listDisit.Add(10)      '24	【その他3】（必）数
      listDisit.Add(10)      '25	【その他3】その他3原本受領日
      listDisit.Add(3)      '26	【その他3】その他3原本保管者
      listDisit.Add(2)       '27	【その他3】（必）その他3原本所在
      ' The three spare entries correspond to no value in listCSVLabel, which stops at 27 entries.
      listDisit.Add(1)       ' 予備
      listDisit.Add(1)       ' 予備
      listDisit.Add(1)       ' 予備

      ' Returned to chkCSV, which clears it after use.
      Return listDisit

    Catch ex As Exception

      '上位でキャッチ
      Throw
    End Try

  End Function

  ''' <summary>
  ''' 管理物用V3レイアウト　変換処理
  ''' </summary>
  ''' <param name="oneCsv">1行CSV配列</param>
  ''' <param name="cliOneCsvData">1レコード分データクラス</param>
  ''' <history>
  ''' </history>
  Private Sub setV3Cls(ByVal oneCsv As String(), _
                       ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_LENDITM)

    ' Fills the log object straight from the 29-field array by position, with no trimming, so
    ' spaces around a value reach the checks and the database unchanged. Only indexes 0 to 26 are
    ' read; the last two fields are not stored.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                    "システム連携", "管理物連携", "【管理物】V3レイアウト変換 Start")

    Try

      'V3レイアウトは割り振りのみのため
      'Nullは代入されない　Empty状態
      cliOneCsvData.clear()

      ' These positions must stay in step with listCSVLabel in chkCSV and with setInputDisit.
      cliOneCsvData.DATA_TYPE = oneCsv(0)                               '種別
      cliOneCsvData.PATIENT_NO = oneCsv(1)                              '患者ID
      cliOneCsvData.DEPT_CD = oneCsv(2)                                 '科コード
      cliOneCsvData.HSP_DT = oneCsv(3)                                  '年月日
      cliOneCsvData.RECORD_COUNT = oneCsv(4)                            '【レコード】（必）数
      cliOneCsvData.RECORD_RECEIPT_DT = oneCsv(5)                       '【レコード】レコード受領日
      cliOneCsvData.RECORD_RECIPIENT_CD = oneCsv(6)                     '【レコード】レコード受領者
      cliOneCsvData.RECORD_KEEPLCT_CD = oneCsv(7)                       '【レコード】（必）レコード保管者
      cliOneCsvData.RECORD_ARG_STATUS_CD = oneCsv(8)                    '【レコード】レコード保管状態
      cliOneCsvData.RECORD_MNGSTATUS_CD = oneCsv(9)                     '【レコード】（必）レコード所在
      cliOneCsvData.SUMMARY_COUNT = oneCsv(10)                          '【サマリー】（必）数
      cliOneCsvData.SUMMARY_RECEIPT_DT = oneCsv(11)                     '【サマリー】サマリー原本受領日
      cliOneCsvData.SUMMARY_KEEPLCT_CD = oneCsv(12)                     '【サマリー】サマリー原本保管者
      cliOneCsvData.SUMMARY_MAKER_CD = oneCsv(13)                       '【サマリー】サマリー著者
      cliOneCsvData.SUMMARY_MNGSTATUS_CD = oneCsv(14)                   '【サマリー】（必）サマリー原本所在
      cliOneCsvData.OTHER1_COUNT = oneCsv(15)                           '【その他1】（必）数
      cliOneCsvData.OTHER1_RECEIPT_DT = oneCsv(16)                      '【その他1】その他1原本受領日
      cliOneCsvData.OTHER1_KEEPLCT_CD = oneCsv(17)                      '【その他1】その他1原本保管者
      cliOneCsvData.OTHER1_MNGSTATUS_CD = oneCsv(18)                    '【その他1】（必）その他1原本所在
      cliOneCsvData.OTHER2_COUNT = oneCsv(19)                           '【その他2】（必）数
      cliOneCsvData.OTHER2_RECEIPT_DT = oneCsv(20)                      '【その他2】その他2原本受領日
      cliOneCsvData.OTHER2_KEEPLCT_CD = oneCsv(21)                      '【その他2】その他2原本保管者
      cliOneCsvData.OTHER2_MNGSTATUS_CD = oneCsv(22)                    '【その他2】（必）その他2原本所在
      cliOneCsvData.OTHER3_COUNT = oneCsv(23)                           '【その他3】（必）数
      cliOneCsvData.OTHER3_RECEIPT_DT = oneCsv(24)                      '【その他3】その他3原本受領日
      cliOneCsvData.OTHER3_KEEPLCT_CD = oneCsv(25)                      '【その他3】その他3原本保管者
      ' Index 26 is the last field read.
      cliOneCsvData.OTHER3_MNGSTATUS_CD = oneCsv(26)                    '【その他3】（必）その他3原本所在

    Catch ex As Exception

      '上位で対応
      Throw
    End Try

  End Sub

  ''' <summary>
  ''' 管理物用V4レイアウト　変換処理
  ''' </summary>
  ''' <param name="oneCsv">1行CSV配列</param>
  ''' <param name="cliOneCsvData">1レコード分データクラス</param>
  ''' <history>
  ''' </history>
  Private Sub setV4Cls(ByVal oneCsv As String(), _
                       ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_LENDITM)

    ' Cleans every field of the 30-field array, then maps indexes 0 to 26 exactly as setV3Cls
    ' does. Indexes 27 to 29 are cleaned but not stored.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                    "システム連携", "管理物連携", "【管理物】V4レイアウト変換 Start")

    Dim cnt As Integer      'ループカウント
    Try

      'V4レイアウトは前後のスペース・NULL除去
      For cnt = 0 To UBound(oneCsv)
        ' NUL becomes a space first so that RTrim removes it too: a field of "AB" followed by two
        ' NULs becomes "AB" plus two spaces, then "AB". Leading spaces are kept, because only
        ' RTrim is applied.
        oneCsv(cnt) = oneCsv(cnt).Replace(Chr(0), Chr(32))
        ' The array is the caller's oneCsv, so it is changed in place.
        oneCsv(cnt) = RTrim(oneCsv(cnt))
      Next


      'V4レイアウトは割り振りのみのため
      'Nullは代入されない　Empty状態
      cliOneCsvData.clear()

      ' Same positions as setV3Cls; change both together.
      cliOneCsvData.DATA_TYPE = oneCsv(0)                               '種別
      cliOneCsvData.PATIENT_NO = oneCsv(1)                              '患者ID
      cliOneCsvData.DEPT_CD = oneCsv(2)                                 '科コード
      cliOneCsvData.HSP_DT = oneCsv(3)                                  '年月日
      cliOneCsvData.RECORD_COUNT = oneCsv(4)                            '【レコード】（必）数
      cliOneCsvData.RECORD_RECEIPT_DT = oneCsv(5)                       '【レコード】レコード受領日
      cliOneCsvData.RECORD_RECIPIENT_CD = oneCsv(6)                     '【レコード】レコード受領者
      cliOneCsvData.RECORD_KEEPLCT_CD = oneCsv(7)                       '【レコード】（必）レコード保管者
      cliOneCsvData.RECORD_ARG_STATUS_CD = oneCsv(8)                    '【レコード】レコード保管状態
      cliOneCsvData.RECORD_MNGSTATUS_CD = oneCsv(9)                     '【レコード】（必）レコード所在
      cliOneCsvData.SUMMARY_COUNT = oneCsv(10)                          '【サマリー】（必）数
      cliOneCsvData.SUMMARY_RECEIPT_DT = oneCsv(11)                     '【サマリー】サマリー原本受領日
      cliOneCsvData.SUMMARY_KEEPLCT_CD = oneCsv(12)                     '【サマリー】サマリー原本保管者
      cliOneCsvData.SUMMARY_MAKER_CD = oneCsv(13)                       '【サマリー】サマリー著者
      cliOneCsvData.SUMMARY_MNGSTATUS_CD = oneCsv(14)                   '【サマリー】（必）サマリー原本所在
      cliOneCsvData.OTHER1_COUNT = oneCsv(15)                           '【その他1】（必）数
      cliOneCsvData.OTHER1_RECEIPT_DT = oneCsv(16)                      '【その他1】その他1原本受領日
      cliOneCsvData.OTHER1_KEEPLCT_CD = oneCsv(17)                      '【その他1】その他1原本保管者
      cliOneCsvData.OTHER1_MNGSTATUS_CD = oneCsv(18)                    '【その他1】（必）その他1原本所在
      cliOneCsvData.OTHER2_COUNT = oneCsv(19)                           '【その他2】（必）数
      cliOneCsvData.OTHER2_RECEIPT_DT = oneCsv(20)                      '【その他2】その他2原本受領日
      cliOneCsvData.OTHER2_KEEPLCT_CD = oneCsv(21)                      '【その他2】その他2原本保管者
      cliOneCsvData.OTHER2_MNGSTATUS_CD = oneCsv(22)                    '【その他2】（必）その他2原本所在
      cliOneCsvData.OTHER3_COUNT = oneCsv(23)                           '【その他3】（必）数
      cliOneCsvData.OTHER3_RECEIPT_DT = oneCsv(24)                      '【その他3】その他3原本受領日
      cliOneCsvData.OTHER3_KEEPLCT_CD = oneCsv(25)                      '【その他3】その他3原本保管者
      cliOneCsvData.OTHER3_MNGSTATUS_CD = oneCsv(26)                    '【その他3】（必）その他3原本所在

    Catch ex As Exception
      '上位でキャッチ

      Throw
    End Try

  End Sub

  ''' <summary>
  ''' 管理物登録更新処理
  ''' </summary>
  ''' <param name="pDb">Dbクラス</param>
  ''' <param name="cliLORRIRIA_LENDITM">登録更新データ</param>
  ''' <returns>処理結果</returns>
  Private Function exeSQL(ByVal pDb As clsDB, _
                          ByVal cliLORRIRIA_LENDITM As clsRALMEVO_LORRIRIA_LENDITM) As Enum_ExeReturnFlg


    ' Inserts or updates one LORRIRIA_LENDITM row keyed by PATIENT_NO, HSP_HISTORY_NO and CH_NO, in
    ' its own transaction. SQL errors are rolled back, logged and returned as eSqlError or
    ' eError. Other exceptions are rolled back and rethrown.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                    "システム連携", "管理物連携", "【管理物】登録/更新 Start")

    ' Existing LORRIRIA_LENDITM rows for the key. Only their count is used.
    Dim arrListBt3 As ArrayList = Nothing   '検索結果戻り

    ' The lookup runs before the transaction begins, so the existence check and the write are
    ' separate steps.
    Try
#Region "重複チェック処理"

      '管理物取得
      arrListBt3 = getLendItmData(cliLORRIRIA_LENDITM.PATIENT_NO _
                                  , cliLORRIRIA_LENDITM.HSP_HISTORY_NO _
                                  , cliLORRIRIA_LENDITM.CH_NO _
                                  , pDb)

#End Region

#Region "更新 or 登録"

      'トランザクション開始
      pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

      ' No row for the key means an insert. One or more rows means an update of the rows with that
      ' key.
      If arrListBt3.Count = 0 Then
        '新登録処理
        setSqlParam_LORRIRIA_LENDITM(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliLORRIRIA_LENDITM)
      Else
        '管理物テーブル更新処理
        setSqlParam_LORRIRIA_LENDITM(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eUpd, cliLORRIRIA_LENDITM)
      End If

      'コミット
      pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

#End Region

      ' Returned only after the commit has succeeded.
      Return Enum_ExeReturnFlg.eExecute
    Catch ex As SqlClient.SqlException
      'トランザクションRollBack
      If pDb.statTran = True Then
        ' Rolls back only when a transaction is open, because the failure may come from
        ' getLendItmData before Begin.
        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
      End If

      '個別機能詳細エラーログ出力
      Me.cliRALMEVO010F010.ErrorProc(ex, True)

      ' SQL Server error 2627 is a primary key or unique constraint violation. It is returned as
      ' eSqlError, apart from other SQL errors. runProc treats both codes as a row error and moves
      ' on to the next row.
      If ex.Number = 2627 Then
        Return Enum_ExeReturnFlg.eSqlError
      Else
        Return Enum_ExeReturnFlg.eError
      End If
    Catch ex As Exception
      'トランザクションRollBack
      If pDb.statTran = True Then
        ' Non-SQL exceptions are rolled back the same way but rethrown, which ends the whole
        ' import.
        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
      End If
      '上位でキャッチ

      Throw

    Finally
      ' Cleared on every exit path.
      If Not arrListBt3 Is Nothing Then
        arrListBt3.Clear()
      End If
      arrListBt3 = Nothing

    End Try

  End Function

  ''' <summary>
  ''' 管理物更新処理
  ''' </summary>
  ''' <param name="pDb">Db処理クラス</param>
  ''' <param name="tran">Tran有無</param>
  ''' <param name="sqlIdx">処理区分モード</param>
  ''' <param name="cliLORRIRIA_LENDITM">データ</param>
  ''' <history>
  ''' </history>
  Private Sub setSqlParam_LORRIRIA_LENDITM(ByVal pDb As clsDB, _
                                   ByVal tran As Boolean, _
                                   ByVal sqlIdx As Enum_SqlIdx, _
                                   ByVal cliLORRIRIA_LENDITM As clsRALMEVO_LORRIRIA_LENDITM)

    ' Builds either the insert or the update for LORRIRIA_LENDITM, declares and fills its
    ' parameters through clsDB, and executes it. The tran argument goes straight to execNonQuery;
    ' exeSQL passes False because it manages the transaction itself.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                    "システム連携", "管理物連携", "【管理物】SQLパラメータ設定 Start")

    Try

#Region "SQLコマンド構築"

      Select Case sqlIdx
        Case Enum_SqlIdx.eIns, Enum_SqlIdx.eUpd

          ' eIns writes every column. eUpd writes only the data columns, the user and the time.
          If sqlIdx = Enum_SqlIdx.eIns Then

            ' SUMMARY_APPROVAL_DT is written only by the insert, with the empty value setData puts
            ' in it.
            pDb.setSQL(" INSERT INTO LORRIRIA_LENDITM ( " _
                & "PATIENT_NO," _
                & "HSP_HISTORY_NO," _
                & "CH_NO," _
                & "RECORD_COUNT," _
                & "RECORD_RECEIPT_DT," _
                & "RECORD_RECIPIENT_CD," _
                & "RECORD_KEEPLCT_CD," _
                & "RECORD_ARG_STATUS_CD," _
                & "RECORD_MNGSTATUS_CD," _
                & "SUMMARY_COUNT," _
                & "SUMMARY_RECEIPT_DT," _
                & "SUMMARY_KEEPLCT_CD," _
                & "SUMMARY_MAKER_CD," _
                & "SUMMARY_MNGSTATUS_CD," _
                & "OTHER1_COUNT," _
                & "OTHER1_RECEIPT_DT," _
                & "OTHER1_KEEPLCT_CD," _
                & "OTHER1_MNGSTATUS_CD," _
                & "OTHER2_COUNT," _
                & "OTHER2_RECEIPT_DT," _
                & "OTHER2_KEEPLCT_CD," _
                & "OTHER2_MNGSTATUS_CD," _
                & "OTHER3_COUNT," _
                & "OTHER3_RECEIPT_DT," _
                & "OTHER3_KEEPLCT_CD," _
                & "OTHER3_MNGSTATUS_CD," _
                & "SUMMARY_APPROVAL_DT," _
                & "LASTUPDUSER_CD," _
                & "LASTUPD_DT" _
                & ") VALUES( " _
                & "@PATIENT_NO," _
                & "@HSP_HISTORY_NO," _
                & "@CH_NO," _
                & "@RECORD_COUNT," _
                & "@RECORD_RECEIPT_DT," _
                & "@RECORD_RECIPIENT_CD," _
                & "@RECORD_KEEPLCT_CD," _
                & "@RECORD_ARG_STATUS_CD," _
                & "@RECORD_MNGSTATUS_CD," _
                & "@SUMMARY_COUNT," _
                & "@SUMMARY_RECEIPT_DT," _
                & "@SUMMARY_KEEPLCT_CD," _
                & "@SUMMARY_MAKER_CD," _
                & "@SUMMARY_MNGSTATUS_CD," _
                & "@OTHER1_COUNT," _
                & "@OTHER1_RECEIPT_DT," _
                & "@OTHER1_KEEPLCT_CD," _
                & "@OTHER1_MNGSTATUS_CD," _
                & "@OTHER2_COUNT," _
                & "@OTHER2_RECEIPT_DT," _
                & "@OTHER2_KEEPLCT_CD," _
                & "@OTHER2_MNGSTATUS_CD," _
                & "@OTHER3_COUNT," _
                & "@OTHER3_RECEIPT_DT," _
                & "@OTHER3_KEEPLCT_CD," _
                & "@OTHER3_MNGSTATUS_CD," _
                & "@SUMMARY_APPROVAL_DT," _
                & "@LASTUPDUSER_CD," _
                & "@LASTUPD_DT)", False)
          Else

            ' The key columns and SUMMARY_APPROVAL_DT are left unchanged. Each CASE keeps the
            ' stored value of its group when that group's flag parameter is NULL and takes the new
            ' value otherwise. There is one flag per group: RECORD, SUMMARY, OTHER1, OTHER2 and
            ' OTHER3.
            pDb.setSQL("UPDATE LORRIRIA_LENDITM SET " _
                            & " RECORD_COUNT             = CASE WHEN @RECORD_UPD          IS NULL THEN RECORD_COUNT           ELSE @RECORD_COUNT          END " _
                            & ",RECORD_RECEIPT_DT        = CASE WHEN @RECORD_UPD          IS NULL THEN RECORD_RECEIPT_DT      ELSE @RECORD_RECEIPT_DT     END " _
                            & ",RECORD_RECIPIENT_CD      = CASE WHEN @RECORD_UPD          IS NULL THEN RECORD_RECIPIENT_CD    ELSE @RECORD_RECIPIENT_CD   END " _
                            & ",RECORD_KEEPLCT_CD        = CASE WHEN @RECORD_UPD          IS NULL THEN RECORD_KEEPLCT_CD      ELSE @RECORD_KEEPLCT_CD     END " _
                            & ",RECORD_ARG_STATUS_CD     = CASE WHEN @RECORD_UPD          IS NULL THEN RECORD_ARG_STATUS_CD   ELSE @RECORD_ARG_STATUS_CD  END " _
                            & ",RECORD_MNGSTATUS_CD      = CASE WHEN @RECORD_UPD          IS NULL THEN RECORD_MNGSTATUS_CD    ELSE @RECORD_MNGSTATUS_CD   END " _
                            & ",SUMMARY_COUNT			 = CASE WHEN @SUMMARY_UPD         IS NULL THEN SUMMARY_COUNT			ELSE @SUMMARY_COUNT		  END " _
                            & ",SUMMARY_RECEIPT_DT       = CASE WHEN @SUMMARY_UPD         IS NULL THEN SUMMARY_RECEIPT_DT     ELSE @SUMMARY_RECEIPT_DT    END " _
                            & ",SUMMARY_KEEPLCT_CD       = CASE WHEN @SUMMARY_UPD         IS NULL THEN SUMMARY_KEEPLCT_CD     ELSE @SUMMARY_KEEPLCT_CD    END " _
                            & ",SUMMARY_MAKER_CD         = CASE WHEN @SUMMARY_UPD         IS NULL THEN SUMMARY_MAKER_CD       ELSE @SUMMARY_MAKER_CD      END " _
                            & ",SUMMARY_MNGSTATUS_CD     = CASE WHEN @SUMMARY_UPD         IS NULL THEN SUMMARY_MNGSTATUS_CD   ELSE @SUMMARY_MNGSTATUS_CD  END " _
                            & ",OTHER1_COUNT			 = CASE WHEN @OTHER1_UPD          IS NULL THEN OTHER1_COUNT			ELSE @OTHER1_COUNT		  END " _
                            & ",OTHER1_RECEIPT_DT        = CASE WHEN @OTHER1_UPD          IS NULL THEN OTHER1_RECEIPT_DT      ELSE @OTHER1_RECEIPT_DT     END " _
                            & ",OTHER1_KEEPLCT_CD        = CASE WHEN @OTHER1_UPD          IS NULL THEN OTHER1_KEEPLCT_CD      ELSE @OTHER1_KEEPLCT_CD     END " _
                            & ",OTHER1_MNGSTATUS_CD      = CASE WHEN @OTHER1_UPD          IS NULL THEN OTHER1_MNGSTATUS_CD    ELSE @OTHER1_MNGSTATUS_CD   END " _
                            & ",OTHER2_COUNT			 = CASE WHEN @OTHER2_UPD          IS NULL THEN OTHER2_COUNT			ELSE @OTHER2_COUNT		  END " _
                            & ",OTHER2_RECEIPT_DT        = CASE WHEN @OTHER2_UPD          IS NULL THEN OTHER2_RECEIPT_DT      ELSE @OTHER2_RECEIPT_DT     END " _
                            & ",OTHER2_KEEPLCT_CD        = CASE WHEN @OTHER2_UPD          IS NULL THEN OTHER2_KEEPLCT_CD      ELSE @OTHER2_KEEPLCT_CD     END " _
                            & ",OTHER2_MNGSTATUS_CD      = CASE WHEN @OTHER2_UPD          IS NULL THEN OTHER2_MNGSTATUS_CD    ELSE @OTHER2_MNGSTATUS_CD   END " _
                            & ",OTHER3_COUNT			 = CASE WHEN @OTHER3_UPD          IS NULL THEN OTHER3_COUNT			ELSE @OTHER3_COUNT		  END " _
                            & ",OTHER3_RECEIPT_DT        = CASE WHEN @OTHER3_UPD          IS NULL THEN OTHER3_RECEIPT_DT      ELSE @OTHER3_RECEIPT_DT     END " _
                            & ",OTHER3_KEEPLCT_CD        = CASE WHEN @OTHER3_UPD          IS NULL THEN OTHER3_KEEPLCT_CD      ELSE @OTHER3_KEEPLCT_CD     END " _
                            & ",OTHER3_MNGSTATUS_CD      = CASE WHEN @OTHER3_UPD          IS NULL THEN OTHER3_MNGSTATUS_CD    ELSE @OTHER3_MNGSTATUS_CD   END " _
                            & ",LASTUPDUSER_CD           = @LASTUPDUSER_CD" _
                            & ",LASTUPD_DT               = @LASTUPD_DT" _
                       & " WHERE " _
                       & "     PATIENT_NO      = @PATIENT_NO" _
                       & " AND HSP_HISTORY_NO  = @HSP_HISTORY_NO" _
                       & " AND CH_NO           = @CH_NO", False)

          End If

          'パラメータ設定
          pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          ' Keys and counts are typed as numbers and dates as Datetime. The values passed are
          ' the strings held in cliLORRIRIA_LENDITM.
          pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
          pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
          pDb.setParam("@RECORD_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt)
          pDb.setParam("@RECORD_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
          pDb.setParam("@RECORD_RECIPIENT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@RECORD_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@RECORD_ARG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@RECORD_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@SUMMARY_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt)
          pDb.setParam("@SUMMARY_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
          pDb.setParam("@SUMMARY_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@SUMMARY_MAKER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@SUMMARY_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@OTHER1_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt)
          pDb.setParam("@OTHER1_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
          pDb.setParam("@OTHER1_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@OTHER1_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@OTHER2_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt)
          pDb.setParam("@OTHER2_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
          pDb.setParam("@OTHER2_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@OTHER2_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@OTHER3_COUNT", TELREMEX.clsDB.Enum_dbType.dbInt)
          pDb.setParam("@OTHER3_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
          pDb.setParam("@OTHER3_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@OTHER3_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@SUMMARY_APPROVAL_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
          pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
          pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

          '重複起因のデータは、更新の時のみ
          If sqlIdx = Enum_SqlIdx.eUpd Then
            ' The flags are declared only for updates, because the insert statement has no such
            ' placeholders.
            pDb.setParam("@RECORD_UPD", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@SUMMARY_UPD", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER1_UPD", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER2_UPD", TELREMEX.clsDB.Enum_dbType.dbInt)
            pDb.setParam("@OTHER3_UPD", TELREMEX.clsDB.Enum_dbType.dbInt)
          End If

          '値設定
          pDb.setVal("@PATIENT_NO", cliLORRIRIA_LENDITM.PATIENT_NO)
          ' Key values are the strings from setData, such as "0" for CH_NO on A, C and D rows.
          pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_LENDITM.HSP_HISTORY_NO)
          pDb.setVal("@CH_NO", cliLORRIRIA_LENDITM.CH_NO)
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
          ' The user ID comes from the form and is the same for every row of the run.
          pDb.setVal("@LASTUPDUSER_CD", Me.cliRALMEVO010F010._userID)
          ' Taken per row, so the rows of one run carry different times.
          pDb.setVal("@LASTUPD_DT", Date.Now)

          '重複起因のデータは、更新の時のみ
          If sqlIdx = Enum_SqlIdx.eUpd Then
            ' Each flag is 1 when its group's count field has a value and 0 when it is empty:
            ' RECORD_COUNT "3" gives 1, and an empty RECORD_COUNT gives 0. Only the count field
            ' decides the flag, not the other columns of the group.
            If Not String.IsNullOrEmpty(cliLORRIRIA_LENDITM.RECORD_COUNT) Then
              pDb.setVal("@RECORD_UPD", 1)
            Else
              pDb.setVal("@RECORD_UPD", 0)
            End If

            If Not String.IsNullOrEmpty(cliLORRIRIA_LENDITM.SUMMARY_COUNT) Then
              pDb.setVal("@SUMMARY_UPD", 1)
            Else
              pDb.setVal("@SUMMARY_UPD", 0)
            End If

            If Not String.IsNullOrEmpty(cliLORRIRIA_LENDITM.OTHER1_COUNT) Then
              pDb.setVal("@OTHER1_UPD", 1)
            Else
              pDb.setVal("@OTHER1_UPD", 0)
            End If

            If Not String.IsNullOrEmpty(cliLORRIRIA_LENDITM.OTHER2_COUNT) Then
              pDb.setVal("@OTHER2_UPD", 1)
            Else
              pDb.setVal("@OTHER2_UPD", 0)
            End If

            If Not String.IsNullOrEmpty(cliLORRIRIA_LENDITM.OTHER3_COUNT) Then
              pDb.setVal("@OTHER3_UPD", 1)
            Else
              pDb.setVal("@OTHER3_UPD", 0)
            End If

          End If

      End Select

#End Region

      ' Runs the single statement built above.
      pDb.execNonQuery(tran)

    Catch ex As Exception
      '上位でキャッチ
      Throw
    End Try

  End Sub

  ''' <summary>
  ''' CSVログ書込処理
  ''' </summary>
  ''' <param name="pDb">Dbクラス</param>
  ''' <param name="cliOneCsvData">ログ書込クラス</param>
  ''' <history>
  ''' </history>
  Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As clsDB, _
                                     ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_LENDITM)
    ' Inserts one log row for each record that reaches the end of runProc's loop body, whether the
    ' row succeeded or not. It runs after exeSQL has committed or rolled back.
    clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, Reflection.MethodInfo.GetCurrentMethod().Name,
                    "システム連携", "管理物連携", "【管理物】ログ登録 Start")

    ' Exceptions are rethrown, so a failed log insert ends the import rather than counting as a
    ' row error.
    Try

      ' The data columns are bound as text, so the log keeps values exactly as read, including
      ' values that failed the checks.
      pDb.setSQL(" INSERT INTO MTT_IMP_LOG_LENDITM ( " _
            & "REG_DT," _
            & "SERIAL_NO," _
            & "ERR_FLG," _
            & "DATA_TYPE," _
            & "PATIENT_NO," _
            & "DEPT_CD," _
            & "HSP_DT," _
            & "RECORD_COUNT," _
            & "RECORD_RECEIPT_DT," _
            & "RECORD_RECIPIENT_CD," _
            & "RECORD_KEEPLCT_CD," _
            & "RECORD_ARG_STATUS_CD," _
            & "RECORD_MNGSTATUS_CD," _
            & "SUMMARY_COUNT," _
            & "SUMMARY_RECEIPT_DT," _
            & "SUMMARY_KEEPLCT_CD," _
            & "SUMMARY_MAKER_CD," _
            & "SUMMARY_MNGSTATUS_CD," _
            & "OTHER1_COUNT," _
            & "OTHER1_RECEIPT_DT," _
            & "OTHER1_KEEPLCT_CD," _
            & "OTHER1_MNGSTATUS_CD," _
            & "OTHER2_COUNT," _
            & "OTHER2_RECEIPT_DT," _
            & "OTHER2_KEEPLCT_CD," _
            & "OTHER2_MNGSTATUS_CD," _
            & "OTHER3_COUNT," _
            & "OTHER3_RECEIPT_DT," _
            & "OTHER3_KEEPLCT_CD," _
            & "OTHER3_MNGSTATUS_CD," _
            & "SPARE01," _
            & "SPARE02," _
            & "SPARE03," _
            & "MODULE_CD," _
            & "ERR_CD," _
            & "MESSAGE," _
            & "LASTUPDUSER_CD," _
            & "LASTUPD_DT" _
            & ") VALUES ( " _
            & "@REG_DT," _
            & "@SERIAL_NO," _
            & "@ERR_FLG," _
            & "@DATA_TYPE," _
            & "@PATIENT_NO," _
            & "@DEPT_CD," _
            & "@HSP_DT," _
            & "@RECORD_COUNT," _
            & "@RECORD_RECEIPT_DT," _
            & "@RECORD_RECIPIENT_CD," _
            & "@RECORD_KEEPLCT_CD," _
            & "@RECORD_ARG_STATUS_CD," _
            & "@RECORD_MNGSTATUS_CD," _
            & "@SUMMARY_COUNT," _
            & "@SUMMARY_RECEIPT_DT," _
            & "@SUMMARY_KEEPLCT_CD," _
            & "@SUMMARY_MAKER_CD," _
            & "@SUMMARY_MNGSTATUS_CD," _
            & "@OTHER1_COUNT," _
            & "@OTHER1_RECEIPT_DT," _
            & "@OTHER1_KEEPLCT_CD," _
            & "@OTHER1_MNGSTATUS_CD," _
            & "@OTHER2_COUNT," _
            & "@OTHER2_RECEIPT_DT," _
            & "@OTHER2_KEEPLCT_CD," _
            & "@OTHER2_MNGSTATUS_CD," _
            & "@OTHER3_COUNT," _
            & "@OTHER3_RECEIPT_DT," _
            & "@OTHER3_KEEPLCT_CD," _
            & "@OTHER3_MNGSTATUS_CD," _
            & "@SPARE01," _
            & "@SPARE02," _
            & "@SPARE03," _
            & "@MODULE_CD," _
            & "@ERR_CD," _
            & "@MESSAGE," _
            & "@LASTUPDUSER_CD," _
            & "@LASTUPD_DT)", False)

      'パラメータ設定
      pDb.setParam("@REG_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)
      ' SERIAL_NO is procCnt's string, bound as an integer.
      pDb.setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
      ' ERR_FLG is the flag runProc settled on after all stages.
      pDb.setParam("@ERR_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
      pDb.setParam("@DATA_TYPE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      ' HSP_DT is text here, unlike the DateTime parameters used for the main table.
      pDb.setParam("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@RECORD_COUNT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@RECORD_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@RECORD_RECIPIENT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@RECORD_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@RECORD_ARG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@RECORD_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@SUMMARY_COUNT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@SUMMARY_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@SUMMARY_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@SUMMARY_MAKER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@SUMMARY_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER1_COUNT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER1_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER1_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER1_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER2_COUNT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER2_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER2_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER2_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER3_COUNT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER3_RECEIPT_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER3_KEEPLCT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@OTHER3_MNGSTATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      ' The spare columns take whatever the log object holds; nothing in this class assigns
      ' SPARE01 to SPARE03.
      pDb.setParam("@SPARE01", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@SPARE02", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@SPARE03", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      ' runProc sets MODULE_CD only for error rows.
      pDb.setParam("@MODULE_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@ERR_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@MESSAGE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
      pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

      '値設定
      pDb.setVal("@REG_DT", Date.Now)
      pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
      pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
      pDb.setVal("@DATA_TYPE", cliOneCsvData.DATA_TYPE)
      pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
      pDb.setVal("@DEPT_CD", cliOneCsvData.DEPT_CD)
      pDb.setVal("@HSP_DT", cliOneCsvData.HSP_DT)
      pDb.setVal("@RECORD_COUNT", cliOneCsvData.RECORD_COUNT)
      pDb.setVal("@RECORD_RECEIPT_DT", cliOneCsvData.RECORD_RECEIPT_DT)
      pDb.setVal("@RECORD_RECIPIENT_CD", cliOneCsvData.RECORD_RECIPIENT_CD)
      pDb.setVal("@RECORD_KEEPLCT_CD", cliOneCsvData.RECORD_KEEPLCT_CD)
      pDb.setVal("@RECORD_ARG_STATUS_CD", cliOneCsvData.RECORD_ARG_STATUS_CD)
      pDb.setVal("@RECORD_MNGSTATUS_CD", cliOneCsvData.RECORD_MNGSTATUS_CD)
      pDb.setVal("@SUMMARY_COUNT", cliOneCsvData.SUMMARY_COUNT)
      pDb.setVal("@SUMMARY_RECEIPT_DT", cliOneCsvData.SUMMARY_RECEIPT_DT)
      pDb.setVal("@SUMMARY_KEEPLCT_CD", cliOneCsvData.SUMMARY_KEEPLCT_CD)
      pDb.setVal("@SUMMARY_MAKER_CD", cliOneCsvData.SUMMARY_MAKER_CD)
      pDb.setVal("@SUMMARY_MNGSTATUS_CD", cliOneCsvData.SUMMARY_MNGSTATUS_CD)
      pDb.setVal("@OTHER1_COUNT", cliOneCsvData.OTHER1_COUNT)
      pDb.setVal("@OTHER1_RECEIPT_DT", cliOneCsvData.OTHER1_RECEIPT_DT)
      pDb.setVal("@OTHER1_KEEPLCT_CD", cliOneCsvData.OTHER1_KEEPLCT_CD)
      pDb.setVal("@OTHER1_MNGSTATUS_CD", cliOneCsvData.OTHER1_MNGSTATUS_CD)
      pDb.setVal("@OTHER2_COUNT", cliOneCsvData.OTHER2_COUNT)
      pDb.setVal("@OTHER2_RECEIPT_DT", cliOneCsvData.OTHER2_RECEIPT_DT)
      pDb.setVal("@OTHER2_KEEPLCT_CD", cliOneCsvData.OTHER2_KEEPLCT_CD)
      pDb.setVal("@OTHER2_MNGSTATUS_CD", cliOneCsvData.OTHER2_MNGSTATUS_CD)
      pDb.setVal("@OTHER3_COUNT", cliOneCsvData.OTHER3_COUNT)
      pDb.setVal("@OTHER3_RECEIPT_DT", cliOneCsvData.OTHER3_RECEIPT_DT)
      pDb.setVal("@OTHER3_KEEPLCT_CD", cliOneCsvData.OTHER3_KEEPLCT_CD)
      pDb.setVal("@OTHER3_MNGSTATUS_CD", cliOneCsvData.OTHER3_MNGSTATUS_CD)
      pDb.setVal("@SPARE01", cliOneCsvData.SPARE01)
      pDb.setVal("@SPARE02", cliOneCsvData.SPARE02)
      pDb.setVal("@SPARE03", cliOneCsvData.SPARE03)
      pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
      pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
      pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
      pDb.setVal("@LASTUPDUSER_CD", Me.cliRALMEVO010F010._userID)
      pDb.setVal("@LASTUPD_DT", Date.Now)
      pDb.execNonQuery()

    Catch ex As Exception

      '上位でキャッチ
      Throw
    End Try
  End Sub

End Class
