' Prints or previews the list of items currently on loan. It copies the rows of a bound
' DataGridView into a work table and hands a report file to clsReportFunc. Prn_Lending_List drives
' the run: it builds header values with getHeaderData, which calls GetDpmNm for the department
' name, and looks up the print settings for this form and class. It then clears and refills the
' header and MTW_LENDING_LIST tables before printing. setParm binds one grid row's columns through
' the parallel strParm and strItem arrays, and the form passed to the constructor is used
' throughout for logging and for its end-date heading.
Imports TELREMEX
Imports BRIVIVEL.clsReportFunc
Public Class BRIVIVEL080R070
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    Private pFrm As frmBase = Nothing

    ''' <summary>
    ''' Source column names read from each bound DataRow. Index i must match index i of strParm,
    ''' because setParm reads pRow(strItem(i)) for parameter strParm(i). Both arrays hold 29 entries
    ''' in the column order of the INSERT statement.
    ''' </summary>
    Private strItem() As String = New String() {"HOST_NM",
                                                "PATIENT_NO",
                                                "HSP_HISTORY_NO",
                                                "CH_NO",
                                                "LENDITEM_CD",
                                                "LENDSERIAL_NO",
                                                "BYOREKI_NO",
                                                "DEPT_CD",
                                                "WARD_CD",
                                                "DOCTOR_CD",
                                                "START_DT",
                                                "END_DT",
                                                "SLIP_CD",
                                                "LENDAIM_CD",
                                                "LCT_CD",
                                                "ISSUE_DT",
                                                "EXPECTBACK_DT",
                                                "URGEDBACK_DT",
                                                "BACK_DT",
                                                "BORROWER_DIV",
                                                "BORROWER_CD",
                                                "BORROWER_NM",
                                                "TAKER_DIV",
                                                "TAKER_CD",
                                                "TAKER_NM",
                                                "LENDCLERK_CD",
                                                "BACKCLERK_CD",
                                                "LASTUPDUSER_CD",
                                                "LASTUPD_DT"}

    ''' <summary>
    ''' Parameter names bound by setParm, in the same order as strItem. The names tested in
    ''' setParm's Select Case branches decide each parameter's type, so renaming an entry here moves
    ''' it into the NVarChar default branch.
    ''' </summary>
    Private strParm() As String = New String() {"@HOST_NM",
                                                "@PATIENT_NO",
                                                "@HSP_HISTORY_NO",
                                                "@CH_NO",
                                                "@LENDITEM_CD",
                                                "@LENDSERIAL_NO",
                                                "@BYOREKI_NO",
                                                "@DEPT_CD",
                                                "@WARD_CD",
                                                "@DOCTOR_CD",
                                                "@START_DT",
                                                "@END_DT",
                                                "@SLIP_CD",
                                                "@LENDAIM_CD",
                                                "@LCT_CD",
                                                "@ISSUE_DT",
                                                "@EXPECTBACK_DT",
                                                "@URGEDBACK_DT",
                                                "@BACK_DT",
                                                "@BORROWER_DIV",
                                                "@BORROWER_CD",
                                                "@BORROWER_NM",
                                                "@TAKER_DIV",
                                                "@TAKER_CD",
                                                "@TAKER_NM",
                                                "@LENDCLERK_CD",
                                                "@BACKCLERK_CD",
                                                "@LASTUPDUSER_CD",
                                                "@LASTUPD_DT"}

#Region "定数"
    '部署情報表示制御
    Private Const CST_DSP_DPM_NM As String = "1"

#End Region

    ''' <summary>
    ''' Only drops the reference to the form passed to the constructor; the form itself is not
    ''' disposed here.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            pFrm = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' pForm must be a frmBase; the print and header code also cast it to BRIVIVEL080F070, so in
    ''' practice it must be that form.
    ''' </summary>
    Public Sub New(ByVal pForm As Form)
        ' CType throws InvalidCastException if pForm is not a frmBase, so a form of the wrong base
        ' type fails at construction.
        pFrm = CType(pForm, frmBase)
    End Sub

    ''' <summary>
    ''' Returns False when no print setting exists for this form and report, or when AcPrint returns
    ''' False, and True once AcPrint returns True. pValuePrint is handed to clsReportFunc unchanged.
    ''' Exceptions from the lookups, inserts or printing propagate to the caller.
    ''' </summary>
    Public Function Prn_Lending_List(ByVal da As DataGridView, ByVal strBorrowerName As String, ByVal pValuePrint As Boolean) As Boolean
        pFrm.log(clsSysMst.logLevel.NRM, "Prn_Lending_List", "印刷・プレビュー処理（貸出中一覧） START")

        Dim datXTM As clsXTM_PRINTSETTING_ACCESS = Nothing
        Dim datXTM_OneRec As datXTM_PRINTSETTING_ACCESS_OneRec = Nothing
        Dim datHead As datHeader = Nothing
        Dim ctlCom As clsCom = Nothing
        Dim DRow As DataRow = Nothing
        Dim strFileName As String = Nothing

        Try

            datXTM = New clsXTM_PRINTSETTING_ACCESS
            ctlCom = New clsCom

            ' The BYOREKI_NO heading comes from environment setting ENV_00001 and the end-date
            ' heading from the form, so both header labels follow configuration instead of being
            ' fixed in the report.
            Dim strByoreki_No_Title As String = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00001)
            Dim strEnd_Dt_Title As String = CType(pFrm, BRIVIVEL080F070).pstrEnd_Dt_Title
            datHead = getHeaderData(strByoreki_No_Title, strEnd_Dt_Title, strBorrowerName)
            ' Settings are keyed by the form's Name and this class's type name, BRIVIVEL080R070.
            ' With no matching record, nothing is written to the tables and nothing is printed.
            datXTM_OneRec = datXTM.getAccessSettingOneRec(pFrm.Name, Me.GetType.Name)
            If datXTM_OneRec Is Nothing Then
                Return False
            End If

            strFileName = ctlCom.setReportPath(datXTM_OneRec.FILE_NM)

            ' Both Using blocks dispose the connection and the report helper on every exit,
            ' including the Return False after a failed print and any rethrown exception.
            Using db As New clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' The steps below run in this order so that, when AcPrint runs, the tables hold
                ' only this run's data. Old header rows for the ledger-sheet code are removed
                ' before the new header goes in, and this host's MTW_LENDING_LIST rows are deleted
                ' before the grid is copied.
                Using rpt As New clsReportFunc(pFrm, strFileName, datXTM_OneRec.REPORT_NM, pValuePrint)
                    '-------------------------------------------
                    ' MDBヘッダーテーブル削除処理
                    '-------------------------------------------
                    rpt.exeHeaderDel(db, datXTM_OneRec.LEDGERSHEET_CD, True)

                    '-------------------------------------------
                    ' MDBヘッダデータ登録処理
                    '-------------------------------------------
                    rpt.exeHeaderIns(db, datHead, True)

                    '-------------------------------------------
                    'MDB一覧テーブルデータ削除処理
                    '-------------------------------------------
                    rpt.exeWorkDel(db, "DELETE FROM MTW_LENDING_LIST WHERE HOST_NM=@HOST_NM", "@HOST_NM", True)


                    '--------------------------------------------
                    'MDB一覧テーブルデータ登録処理
                    '--------------------------------------------
                    With db
                        ' Every grid row is copied in grid order. With an empty grid no rows are
                        ' inserted, but AcPrint still runs.
                        For Each dgrow As DataGridViewRow In da.Rows

                            ' The grid must be bound to a DataTable or DataView so that each row's
                            ' DataBoundItem is a DataRowView. The underlying DataRow is read by
                            ' column name, so the source must contain every column listed in
                            ' strItem.
                            DRow = CType(dgrow.DataBoundItem, DataRowView).Row

                            ' The statement is set again for every row, and its column and
                            ' parameter lists must stay in step with strItem and strParm.
                            .setSQL("INSERT INTO MTW_LENDING_LIST (" & _
                                    " HOST_NM," & _
                                    " PATIENT_NO," & _
                                    " HSP_HISTORY_NO," & _
                                    " CH_NO," & _
                                    " LENDITEM_CD," & _
                                    " LENDSERIAL_NO," & _
                                    " BYOREKI_NO," & _
                                    " DEPT_CD," & _
                                    " WARD_CD," & _
                                    " DOCTOR_CD," & _
                                    " START_DT," & _
                                    " END_DT," & _
                                    " SLIP_CD," & _
                                    " LENDAIM_CD," & _
                                    " LCT_CD," & _
                                    " ISSUE_DT," & _
                                    " EXPECTBACK_DT," & _
                                    " URGEDBACK_DT," & _
                                    " BACK_DT," & _
                                    " BORROWER_DIV," & _
                                    " BORROWER_CD," & _
                                    " BORROWER_NM," & _
                                    " TAKER_DIV," & _
                                    " TAKER_CD," & _
                                    " TAKER_NM," & _
                                    " LENDCLERK_CD," & _
                                    " BACKCLERK_CD," & _
                                    " LASTUPDUSER_CD," & _
                                    " LASTUPD_DT )" & _
                                     " VALUES (" & _
                                     " @HOST_NM," & _
                                     " @PATIENT_NO," & _
                                     " @HSP_HISTORY_NO," & _
                                     " @CH_NO," & _
                                     " @LENDITEM_CD," & _
                                     " @LENDSERIAL_NO," & _
                                     " @BYOREKI_NO," & _
                                     " @DEPT_CD," & _
                                     " @WARD_CD," & _
                                     " @DOCTOR_CD," & _
                                     " @START_DT," & _
                                     " @END_DT," & _
                                     " @SLIP_CD," & _
                                     " @LENDAIM_CD," & _
                                     " @LCT_CD," & _
                                     " @ISSUE_DT," & _
                                     " @EXPECTBACK_DT," & _
                                     " @URGEDBACK_DT," & _
                                     " @BACK_DT," & _
                                     " @BORROWER_DIV," & _
                                     " @BORROWER_CD," & _
                                     " @BORROWER_NM," & _
                                     " @TAKER_DIV," & _
                                     " @TAKER_CD," & _
                                     " @TAKER_NM," & _
                                     " @LENDCLERK_CD," & _
                                     " @BACKCLERK_CD," & _
                                     " @LASTUPDUSER_CD," & _
                                     " @LASTUPD_DT )", False)
                            ' HOST_NM is bound here and skipped by setParm. Every inserted row
                            ' therefore carries the same host name that the delete above used to
                            ' clear old rows.
                            .setParam("@HOST_NM", clsDB.Enum_dbType.dbNVarChar)
                            .setVal("@HOST_NM", TELREMEX.clsConst.CST_HOST_NM)

                            setParm(db, DRow)

                            .execNonQuery()

                        Next
                    End With

                    ' The number of copies comes from the NUMBERPRINTED field of the print setting
                    ' record.
                    If rpt.AcPrint(datXTM_OneRec.NUMBERPRINTED) = False Then
                        Return False
                    End If
                    Return True

                End Using
            End Using
        Catch ex As Exception
            ' Rethrows with the original stack trace; the Finally block only clears local
            ' references.
            Throw
        Finally
            strFileName = Nothing
            datXTM = Nothing
            datXTM_OneRec = Nothing
            datHead = Nothing
            ctlCom = Nothing
        End Try
    End Function

#Region "ヘッダーデータ取得処理"
    ''' <summary>
    ''' ヘッダーデータ取得処理
    ''' </summary>
    ''' <returns>ヘッダークラス</returns>
    Private Function getHeaderData(ByVal BYOREKI_NO_TITLE As String, ByVal END_DT_TITLE As String, _
                                   ByVal BORROWER_NAME As String) As datHeader
        ' Builds the header record stored by exeHeaderIns. PRT_ID is this class's type name,
        ' DPM_NM comes from GetDpmNm and may be Nothing, and STR1 to STR3 carry the two column
        ' headings and the borrower name exactly as given.
        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "getHeaderData", _
                               "貸出中一覧", "貸出中一覧（Report）", "ヘッダーデータ取得 START")
        Dim datHead As datHeader = Nothing

        Try

            datHead = New datHeader
            With datHead
                .PRT_ID = Me.GetType.Name                               'プリントID
                .DPM_NM = Me.GetDpmNm(CType(pFrm, BRIVIVEL080F070))          '部署名称
                .STR1 = BYOREKI_NO_TITLE                                '病歴番号見出し
                .STR2 = END_DT_TITLE                                    '返却予定日見出し
                .STR3 = BORROWER_NAME                                   '借受人（課・病棟名）
            End With
            Return datHead
        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local here does not affect the caller, because the return value is
            ' captured before Finally runs.
            datHead = Nothing
        End Try

    End Function
#End Region
    Private Sub setParm(ByVal db As TELREMEX.clsDB, ByVal pRow As DataRow)
        TELREMEX.clsSysMst.logEx(clsSysMst.logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setParm", _
                       "貸出中一覧", "貸出中一覧（Report）", "MDB登録パラメータセット START")
        Dim Ins_Dt As Date = Now

        Try

            '---------DBパラメータ設定---------'

            With db
                For i As Integer = 0 To strParm.Length - 1
                    Select Case strParm(i)
                        ' Empty because the caller binds @HOST_NM. Without this case the parameter
                        ' would fall into Case Else and be read from the row's HOST_NM column.
                        Case "@HOST_NM"
                        Case "@HSP_HISTORY_NO", _
                             "@CH_NO", _
                             "@LENDSERIAL_NO"
                            .setParam(strParm(i), clsDB.Enum_dbType.dbInt)
                            .setVal(strParm(i), CType(pRow(strItem(i)).ToString, Integer), False)
                        Case "@START_DT", _
                             "@END_DT", _
                             "@ISSUE_DT", _
                             "@EXPECTBACK_DT", _
                             "@URGEDBACK_DT", _
                             "@BACK_DT", _
                             "@LASTUPD_DT"
                            .setParam(strParm(i), clsDB.Enum_dbType.dbDateTime)
                            If strParm(i) = "@LASTUPD_DT" Then
                                ' Now is read again for each row, so rows inserted in one run can
                                ' carry slightly different LASTUPD_DT values. The row's own
                                ' LASTUPD_DT column is never used.
                                Ins_Dt = Now
                                .setVal(strParm(i), Ins_Dt)
                            Else
                                ' Date columns are passed to the DateTime parameter as the text
                                ' form of the row value. A DBNull value becomes an empty string at
                                ' this step.
                                .setVal(strParm(i), pRow(strItem(i)).ToString)
                            End If
                        Case Else
                            .setParam(strParm(i), clsDB.Enum_dbType.dbNVarChar)
                            Select Case strParm(i)
                                Case "@LASTUPDUSER_CD"
                                    ' The last-update user is the logged-in ID, not the value held
                                    ' in the grid row.
                                    .setVal(strParm(i), clsSysMst.getLoginId)
                                Case Else
                                    ' All remaining columns are bound as NVarChar from the row's
                                    ' text, with DBNull becoming an empty string.
                                    .setVal(strParm(i), pRow(strItem(i)).ToString)
                            End Select

                    End Select
                Next
            End With

        Catch ex As Exception
            Throw
        Finally
            Ins_Dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' <para>機能：環境テーブルより部署名称を取得する。</para>
    ''' </summary>
    ''' <returns>部署名称</returns>
    Public Function GetDpmNm(ByVal pFrm As BRIVIVEL080F070) As String

        ' Returns the department name only when environment setting ENV_00136 equals
        ' CST_DSP_DPM_NM ("1"). Any other value returns Nothing, which getHeaderData stores in
        ' DPM_NM. The parameter shadows the pFrm field, so logging here goes through the form
        ' passed in.
        pFrm.log(clsSysMst.logLevel.NRM, "GetDpmNm", "部署名取得 Start")
        Dim XTD As clsXTM_HSPNAME = Nothing
        Dim strDspMode As String
        Dim strDpmNm As String = Nothing

        Try
            '環境テーブル「SCR_DPMNM」読込
            strDspMode = clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00136)

            '環境テーブルより部署名称取得
            If strDspMode = CST_DSP_DPM_NM Then

                XTD = New clsXTM_HSPNAME
                ' The name is read from the single record returned by getHspName_OneRec_DataClass.
                strDpmNm = XTD.getHspName_OneRec_DataClass.DPM_NM
            End If
        Catch ex As Exception
            Throw
        Finally
            XTD = Nothing
        End Try
        '戻り値を返す
        Return strDpmNm
    End Function

End Class
