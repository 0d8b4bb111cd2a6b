' Imports the rows of a CSV file one at a time and records an import-log row for each. The column
' count picks the parser: 116 or 55 columns go to setV3Cls, 115 go to setV4Cls, and any other
' count or a malformed line is flagged as an error. Rows without an error then pass through
' chkCSV, setData and exeSQL in that order, and each step runs only if the one before returned
' success. Counts of correct and error rows are posted to the calling form at intervals, written
' to the log, and returned in a clsThread.
Imports Microsoft.VisualBasic.FileIO
Imports BRIVIVEL
Imports TELREMEX
Imports System.Reflection

Partial Public Class clsRALMEVO_BT4HSK
  Inherits clsRALMEVO_BT4

  Const ASST1_NONINPUT As String = "9"

#Region "オーバーライド関数"

  ''' <summary>
  '''コンストラクタ
  ''' </summary>
  ''' <param name="cliRALMEVO010F010">呼び出し元フォーム</param>
  Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileName As String)
    MyBase.New(cliRALMEVO010F010, csvFileName)
  End Sub

  ''' <summary>
  '''処理実行部
  ''' </summary>
  Public Function runProc() As clsThread
    'ログ出力
    clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "システム連携", "補足項目連携", "【補足項目】連携処理 Start")

    ''エラー項目が存在するか判定するフラグ
    Dim errFlg As Boolean = False
    Dim insLorririaFlg As Boolean = False
    ''読込件数
    Dim ExportCnt As Long = 0

    Dim CntSet As RALMEVO010F010.CntSet_Delegate
    Const CORRECT_COLMNS As Integer = 116

    Dim CorrectCnt As Long = 0
    Dim ErrorCnt As Long = 0
    Dim ProcessCnt As Integer = 0
    Dim column() As String
    Try
      ' The expected row count comes from the form's label text, so non-numeric text there makes
      ' CInt throw before any row is read.
      ExportCnt = CInt(cliRALMEVO010F010.lbl063RALMEVO010F010.Text)
      ' CST_MOD_CNT sets the progress interval; with 100 and an expected 250 rows, updates fire at
      ' rows 100, 200 and 250.
      CST_MOD_CNT = getModCount(ExportCnt)

      Dim cntReceiver As New CntSetReceiver
      cntReceiver.targetForm = cliRALMEVO010F010
      ' Progress updates go through cntReceiver.Forward, which holds the target form.
      CntSet = New RALMEVO010F010.CntSet_Delegate(AddressOf cntReceiver.Forward)

      'スレッドクラスの生成
      Dim oThread As New clsThread

      '   │　RALMEVO010F010_DBへの接続オブジェクトの生成
      Using clsDB As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

        '   │　RALMEVO010F010_SPの読み込みオブジェクトの生成

        Using sqlParam As New clsRALMEVO_MTT_IMP_LOG_ASST, sqlParam1 As New clsRALMEVO_LORRIRIA_ASST1, sqlParam2 As New clsRALMEVO_LORRIRIA_ASST2
          Using readCsv As New clsCSV(csvFileName)

            Using CSV As TextFieldParser = readCsv.getCSV
              Do Until CSV.EndOfData
                ProcessCnt += 1
                ' The parameter objects and flags are reused for every row, so they are reset here
                ' to keep one row's values from carrying into the next.
                sqlParam.clear()
                sqlParam1.clear()
                sqlParam2.clear()
                errFlg = False
                insLorririaFlg = False
                Try
                  column = CSV.ReadFields()
                  Select Case column.Length
                    Case CORRECT_COLMNS, 55
                      setV3Cls(column, sqlParam)

                    Case 115
                      setV4Cls(column, sqlParam)

                    Case Else
                      sqlParam.ERR_FLG = cstERR_FLG_ERR
                      sqlParam.ERR_CD = "E0026"
                      sqlParam.MESSAGE = cliClsMsg.getMessage(sqlParam.ERR_CD)
                  End Select
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                  sqlParam.ERR_FLG = cstERR_FLG_ERR
                  sqlParam.ERR_CD = "E0035"
                  sqlParam.MESSAGE = cliClsMsg.getMessage(sqlParam.ERR_CD, New String() {"データの形式"})
                End Try

                ' The serial number is the 1-based position of the row in the file and is set even
                ' for rejected rows.
                sqlParam.SERIAL_NO = ProcessCnt.ToString

                If sqlParam.ERR_FLG <> cstERR_FLG_ERR Then
                  '' ②－２　項目チェック失敗時の処理
                  If chkCSV(sqlParam, errFlg, insLorririaFlg) Then
                    If setData(clsDB, sqlParam, sqlParam1, sqlParam2, errFlg, insLorririaFlg) Then
                      ' A statement result other than eExecute turns a row that passed its checks
                      ' into an error row.
                      If exeSQL(clsDB, sqlParam1, sqlParam2, errFlg, insLorririaFlg) <> Enum_ExeReturnFlg.eExecute Then
                        sqlParam.ERR_FLG = cstERR_FLG_ERR
                      End If
                    End If
                  End If
                End If

                ' The row counts as correct or as an error by the final ERR_FLG value alone.
                If sqlParam.ERR_FLG = cstERR_FLG_CORRECT Then
                  CorrectCnt += 1
                Else
                  ErrorCnt += 1
                  sqlParam.MODULE_CD = GetType(RALMEVO010F010).Name
                End If

                ' The log row is written for every row, both correct and rejected.
                setSqlParam_MTT_IMP_LOG(clsDB, sqlParam)

                If ProcessCnt Mod CST_MOD_CNT = 0 OrElse ProcessCnt = ExportCnt Then
                  ' BeginInvoke queues the progress update on the form's UI thread without waiting
                  ' for it.
                  cliRALMEVO010F010.BeginInvoke(CntSet, RALMEVO010F010.Enum_RENKEI_SYORI.eASST, False, ExportCnt, CorrectCnt, ErrorCnt, ProcessCnt)
                End If
              Loop

              TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携", String.Format("補足項目，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2})", ExportCnt, CorrectCnt, ErrorCnt))
              oThread.NormalCount = CorrectCnt
              oThread.ErrorCount = ErrorCnt
              oThread.ProcessCount = ProcessCnt

            End Using
          End Using
        End Using

      End Using

      Return oThread

    Catch ex As Exception
      ' Rethrows the original exception with its stack trace kept, so the Finally block still
      ' runs.
      Throw
    Finally
      column = Nothing
      CntSet = Nothing
    End Try
  End Function
#End Region

End Class
