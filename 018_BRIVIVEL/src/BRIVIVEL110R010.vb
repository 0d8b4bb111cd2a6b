''' <summary>
''' 帳票一覧クラス
''' </summary>
Public Class BRIVIVEL110R010 : Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable
    ''' <summary>
    ''' Form that owns the report. Its Name selects the print-setting row and its log method records
    ''' progress. The constructor stores the caller's Form here, so the form passed in must be a
    ''' TELREMEX.frmBase, or the assignment fails at run time.
    ''' </summary>
    Dim pFrm As TELREMEX.frmBase = Nothing
    '2020/05/14 UPD S
    Dim strItem() As String = {"", "MNG_DIV", "MNG_NO", "ICD10_CD", "DISEASE_NM", "DISESASE_KNM", "RECEIPT_CD", "PLURAL_ICD_CANDIDATE", "L_GRP_CD", "M_GRP_CD", "S_GRP_CD", "ICD10_ACCURACY", "DISEASE_EXCHANGE_CD", "HSP_DISEASE_CD", "ABBREVIATION", "DSP_GRP1_FLG", "DSP_GRP2_FLG", "DSP_GRP3_FLG", "DSP_GRP4_FLG", "DSP_GRP5_FLG", "NONDSP_FLG", "LASTUPDUSER_CD", "LASTUPD_DT"}
    '2020/05/14 UPD E
    Dim strParm() As String = {"@MNG_DIV", "@MNG_NO", "@ICD10_CD", "@DISEASE_NM", "@DISESASE_KNM", "@RECEIPT_CD", "@PLURAL_ICD_CANDIDATE", "@L_GRP_CD", "@M_GRP_CD", "@S_GRP_CD", "@ICD10_ACCURACY", "@DISEASE_EXCHANGE_CD", "@HSP_DISEASE_CD", "@ABBREVIATION", "@DSP_GRP1_FLG", "@DSP_GRP2_FLG", "@DSP_GRP3_FLG", "@DSP_GRP4_FLG", "@DSP_GRP5_FLG", "@NONDSP_FLG", "@LASTUPDUSER_CD", "@LASTUPD_DT"}
    ''' <summary>
    ''' Title written into the header row's TITLE_NM and used as a label in the log calls.
    ''' </summary>
    Const LEDGERSHEET_TITLE As String = "病名マスタ"
#Region "IDisposable Support"
    ''' <summary>
    ''' Set on the first Dispose call, so later calls skip releasing the form reference again.
    ''' </summary>
    Private disposedValue As Boolean ' 重複する呼び出しを検出するには

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Only the form reference is released, and only when disposing is True. The other fields
        ' are string arrays and a constant, so there is nothing else to free.
        If Me.disposedValue = False Then
            If disposing Then
                Me.pFrm = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' このコードは、削除可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。Dispose(ByVal disposing As Boolean) に解放コードを記述します
        Dispose(True)
        MyBase.Finalize()
        ' Tells the runtime not to run the finalizer for this object later, since cleanup has
        ' already been done here.
        GC.SuppressFinalize(Me)
    End Sub

#End Region
    ''' <summary>
    ''' Print settings are later looked up by this form's Name, so the same class printed from a
    ''' different form finds a different setting row.
    ''' </summary>
    Public Sub New(ByVal pForm As System.Windows.Forms.Form)

        '元のフォームの設定
        pFrm = pForm
    End Sub
    ''' <summary>
    ''' 病名検索一覧印刷
    ''' </summary>
    ''' <param name="da"></param>
    ''' <param name="pValuePrint"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Prn_DISEASE_search(ByVal da As DataGridView, ByVal pValuePrint As Boolean) As Boolean
        ' Builds the header, looks up the print setting, clears this report's old header and this
        ' host's old work rows, inserts the header and one work row per live grid row, then
        ' prints. It returns False when no print setting exists or printing reports failure.
        pFrm.log(TELREMEX.clsSysMst.logLevel.DBG, "Prn_DISEASE_search", "印刷・プレビュー処理（病名検索） START")
        '印刷関連クラス
        Dim acsPrintSetting As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim accPrintSetting As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        'データ設定用
        Dim accHeader As datHeader = Nothing
        Dim pReportPath As String = Nothing 'レポートテンプレートパス
        Dim clsCom As clsCom = Nothing
        Dim drow As DataRow = Nothing
        Dim cnt As Integer = 0

        Try
            acsPrintSetting = New clsXTM_PRINTSETTING_ACCESS

            clsCom = New clsCom
            accHeader = getHeaderData()

            '印刷設定マスタより設定情報を取得
            accPrintSetting = acsPrintSetting.getAccessSettingOneRec(pFrm.Name, Me.GetType.Name)
            ' With no print-setting row for this form and class, nothing is written to the
            ' database and the caller gets False.
            If accPrintSetting Is Nothing = True Then
                Return False
            End If
            ' Template path built from the setting's FILE_NM and handed to the report manager.
            pReportPath = clsCom.setReportPath(accPrintSetting.FILE_NM)

            ' Using disposes both the connection and the report manager on every exit, including
            ' the False return after printing.
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                'レポートマネージャクラスの生成
                Using rptFunc As New clsReportFunc(pFrm, pReportPath,
                                                    accPrintSetting.REPORT_NM, pValuePrint)
                    'ヘッダーデータ、作業テーブルの削除
                    rptFunc.exeHeaderDel(db, accPrintSetting.REPORT_NM, True)

                    '2020/05/22 掘下げ時の対応 S
                    rptFunc.exeWorkDel(db, "DELETE FROM MTW_DISEASE_SEARCH WHERE HOST_NM=@HOST_NM", "@HOST_NM", True)
                    '2020/05/22 掘下げ時の対応 E

                    'ヘッダーデータの設定
                    rptFunc.exeHeaderIns(db, accHeader, True)

                    'サービスデータの設定
                    With db
                        ' Earlier MTW_DISEASE_SEARCH rows for this host were deleted above, so the
                        ' table holds only what this loop inserts. Each grid row must be bound to
                        ' a DataRowView, whose DataRow supplies the column values.
                        For Each row As DataGridViewRow In da.Rows
                            drow = CType(row.DataBoundItem, DataRowView).Row
                            ' Rows marked deleted are skipped because their current values cannot
                            ' be read. They also do not use up a serial number.
                            If drow.RowState = DataRowState.Deleted Then
                                Continue For
                            End If
                            ' SERIAL_NO counts only the rows inserted, starting at 1. For example,
                            ' grid rows A, a deleted row B and C get serials 1 and 2.
                            cnt += 1
                            ' The statement and all its parameters are set again for every row
                            ' before execNonQuery. The VALUES list uses @DISESASE_KNM, which must
                            ' stay spelled exactly as in strParm for setParm's value to bind.
                            .setSQL("INSERT INTO MTW_DISEASE_SEARCH(" &
                                                                   "HOST_NM," &
                                                                   "SERIAL_NO," &
                                                                   "MNG_DIV," &
                                                                   "MNG_NO," &
                                                                   "ICD10_CD," &
                                                                   "DISEASE_NM," &
                                                                   "DISEASE_KNM," &
                                                                   "RECEIPT_CD," &
                                                                   "PLURAL_ICD_CANDIDATE," &
                                                                   "L_GRP_CD," &
                                                                   "M_GRP_CD," &
                                                                   "S_GRP_CD," &
                                                                   "ICD10_ACCURACY," &
                                                                   "DISEASE_EXCHANGE_CD," &
                                                                   "HSP_DISEASE_CD," &
                                                                   "ABBREVIATION," &
                                                                   "DSP_GRP1_FLG," &
                                                                   "DSP_GRP2_FLG," &
                                                                   "DSP_GRP3_FLG," &
                                                                   "DSP_GRP4_FLG," &
                                                                   "DSP_GRP5_FLG," &
                                                                   "NONDSP_FLG," &
                                                                   "LASTUPDUSER_CD," &
                                                                   "LASTUPD_DT )" &
                                                        "VALUES(" &
                                                                   "@HOST_NM," &
                                                                   "@SERIAL_NO," &
                                                                   "@MNG_DIV," &
                                                                   "@MNG_NO," &
                                                                   "@ICD10_CD," &
                                                                   "@DISEASE_NM," &
                                                                   "@DISESASE_KNM," &
                                                                   "@RECEIPT_CD," &
                                                                   "@PLURAL_ICD_CANDIDATE," &
                                                                   "@L_GRP_CD," &
                                                                   "@M_GRP_CD," &
                                                                   "@S_GRP_CD," &
                                                                   "@ICD10_ACCURACY," &
                                                                   "@DISEASE_EXCHANGE_CD," &
                                                                   "@HSP_DISEASE_CD," &
                                                                   "@ABBREVIATION," &
                                                                   "@DSP_GRP1_FLG," &
                                                                   "@DSP_GRP2_FLG," &
                                                                   "@DSP_GRP3_FLG," &
                                                                   "@DSP_GRP4_FLG," &
                                                                   "@DSP_GRP5_FLG," &
                                                                   "@NONDSP_FLG," &
                                                                   "@LASTUPDUSER_CD," &
                                                                   "@LASTUPD_DT" &
                                                                   ")", False)
                            ' HOST_NM and SERIAL_NO are bound here. setParm supplies the other 22
                            ' parameters, in strParm order.
                            .setParam("@HOST_NM", SqlDbType.NVarChar)
                            .setParam("@SERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                            ' Tagging each work row with this host's name lets the delete above
                            ' clear only this host's rows.
                            .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)
                            .setVal("@SERIAL_NO", cnt, False)
                            setParm(db, drow)
                            .execNonQuery()
                        Next
                    End With

                    ' Printing or preview starts only after all work rows are inserted, using the
                    ' copy count from the print setting. A False result is passed back to the
                    ' caller.
                    If rptFunc.AcPrint(accPrintSetting.NUMBERPRINTED) = False Then
                        Return False
                    End If
                End Using
            End Using

            Return True
        Catch ex As Exception
            ' Rethrown with Throw, so the original stack trace reaches the caller after Finally
            ' clears the locals.
            Throw
        Finally
            pReportPath = Nothing
            acsPrintSetting = Nothing
            accPrintSetting = Nothing
            accHeader = Nothing
            clsCom = Nothing
        End Try

    End Function
    ''' <summary>
    ''' ヘッダーデータ設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getHeaderData() As datHeader
        ' The list report's header carries only this class's name as PRT_ID and the fixed title;
        ' no search conditions are stored in it.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "getHeaderData", "病名検索", "病名マスタ（Report）", "ヘッダーデータ取得 START")
        Dim accData As New datHeader

        Try
            With accData
                .PRT_ID = Me.GetType.Name
                .TITLE_NM = LEDGERSHEET_TITLE
            End With

            Return accData
        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local after Return does not affect the caller, which already holds the
            ' returned object.
            accData = Nothing
        End Try

    End Function
    ''' <summary>
    ''' パラメータ設定
    ''' </summary>
    ''' <param name="pRow"></param>
    ''' <remarks></remarks>
    Private Sub setParm(ByVal db As TELREMEX.clsDB, ByVal pRow As DataRow)
        ' Binds by position: strParm(i) takes its value from column i of the row. The bound
        ' table's columns must therefore be ordered exactly as strParm, MNG_DIV first and
        ' LASTUPD_DT last. For example, i = 1 gives @MNG_NO, which is read from column 1.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "setParm", LEDGERSHEET_TITLE, "病名マスタ（Report）", "MDB登録パラメータセット START")
        Dim intCnt As Integer
        Dim dtmDate As Date = Now

        Try
            For intCnt = 0 To strParm.Length - 1
                With db
                    Select Case strParm(intCnt)
                        ' These columns are read through ToString and then CInt, so "5" binds as
                        ' 5. A blank or DBNull value makes CInt throw, which aborts the whole
                        ' print.
                        Case "@MNG_NO", "@DSP_GRP1_FLG", "@DSP_GRP2_FLG", "@DSP_GRP3_FLG", "@DSP_GRP4_FLG", "@DSP_GRP5_FLG", "@NONDSP_FLG"
                            .setParam(strParm(intCnt), TELREMEX.clsDB.Enum_dbType.dbInt)
                            .setVal(strParm(intCnt), CInt(pRow(intCnt).ToString), False)
                        ' Column 21 of the row is ignored. Each row instead gets the clock time at
                        ' the moment its parameters are bound.
                        Case "@LASTUPD_DT"
                            .setParam(strParm(intCnt), SqlDbType.Char)
                            dtmDate = Now
                            .setVal(strParm(intCnt), dtmDate)
                        Case Else
                            .setParam(strParm(intCnt), SqlDbType.NVarChar)
                            Select Case strParm(intCnt)
                                ' Column 20 is likewise ignored, and the logged-in user's id is
                                ' recorded instead.
                                Case "@LASTUPDUSER_CD"
                                    .setVal(strParm(intCnt), TELREMEX.clsSysMst.getLoginId)
                                Case Else
                                    ' Every remaining column is sent as NVarChar text taken from
                                    ' its ToString value.
                                    .setVal(strParm(intCnt), pRow(intCnt).ToString)
                            End Select
                    End Select
                End With
            Next
        Catch ex As Exception
            Throw
        Finally
            dtmDate = Nothing
        End Try
    End Sub
End Class
