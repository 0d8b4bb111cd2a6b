' Imports one CSV file of lending data into the lending tables, one record at a time, and writes a
' log row for every record whatever its outcome. runProc reads csvFileNames(Index) and maps each
' 35-field record onto a single reused clsRALMEVO_LTT_IMP_LOG_LENDINFO through setV4Cls, then
' validates it with chkCSV. Type "A" records are then written by setData_A into LTI_LENDINFO, and
' other types by setData_B into LTI_LENDPREPARE and LTI_LENDPREPARE_DETAIL. The record's ERR_FLG,
' ERR_CD and MESSAGE carry each step's outcome forward, deciding whether later steps run and which
' counter the record lands in.
Imports TELREMEX
Imports BRIVIVEL

''' <summary>
''' ｼｽﾃﾑ連携  貸出管理
''' </summary>
''' <remarks>ｼｽﾃﾑ連携  貸出管理</remarks>
Public Class clsRALMEVO_BT4LKSDS1
    Inherits clsRALMEVO_BT4

#Region "Const"
    ''' <summary>
    ''' Exact number of fields a record must split into. runProc refuses any other count with E0026
    ''' before setV4Cls is called, and setV4Cls itself only maps the first 30 positions.
    ''' </summary>
    Private Enum ENUM_CSV_CNT
        V4 = 35
    End Enum

    ''' <summary>
    ''' Product and function labels passed to every clsSysMst.logEx call in this class, so log lines
    ''' from this import can be grouped together.
    ''' </summary>
    Public Const CST_PRD_NM As String = "ｼｽﾃﾑ連携"
    Public Const CST_FNC_NM As String = "ｼｽﾃﾑ連携  貸出管理"

#End Region

#Region "変数定義"
    ''' <summary>
    ''' Paths handed in by the caller. runProc opens only the one at position Index, so one instance
    ''' imports exactly one file.
    ''' </summary>
    Private csvFileNames As String()
    Private Index As Integer

    ''' <summary>
    ''' Management-item master rows supplied by the caller. chkCSV hands this table to
    ''' chkCsvMNGITEM_CD to check column 2 without running a query for each record.
    ''' </summary>
    Private dtLTM_MNGITEM_ALL As DataTable
    Private cliLTM_MNGITEMMNGSTATUS As clsLTM_MNGITEMMNGSTATUS
#End Region

    ''' <summary>
    ''' The form object goes to the base constructor. The cliRALMEVO030F010 member used below
    ''' supplies _userID for the LASTUPDUSER_CD columns and ErrorProc for SQL errors raised during
    ''' the writes.
    ''' </summary>
    Public Sub New(ByVal cliRALMEVO030F010 As RALMEVO030F010, ByVal csvFileNames As String(), ByVal pIdx As Integer, ByVal pdtLTM_MNGITEM_ALL As DataTable)
        MyBase.New(cliRALMEVO030F010)
        Me.csvFileNames = csvFileNames
        Me.Index = pIdx
        Me.dtLTM_MNGITEM_ALL = pdtLTM_MNGITEM_ALL
    End Sub


    ''' <summary>
    ''' 貸出予約情報設定
    ''' </summary>
    Private Sub setData_A(pDb As clsDB, cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_LENDINFO)
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", _
                Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                CST_PRD_NM, CST_FNC_NM, _
                "【貸出予約情報】データ登録処理 Start")

        Dim cliLendPrepare_DB As datLTI_LENDINFO_OneRec = Nothing

        ' Extra AND clauses are collected here only for keys the record actually carries. An empty
        ' DIV1_CD, DIV2_CD or VOLUMEKEY therefore widens the match rather than requiring an empty
        ' column.
        Dim sqlWhere As String = String.Empty
        Dim OneROW_DT_MNGITEMINFO As DataTable = Nothing
        Dim OneROW_DT_LENDIFNO As DataTable = Nothing
        Try
            Try

                OneROW_DT_MNGITEMINFO = New DataTable
                ' These three conditions and the ones at the parameter binding below must stay
                ' identical. A clause added without its setParamDa/setValDa leaves a placeholder
                ' unbound, and a binding without its clause adds a parameter the SQL never uses.
                If Not String.IsNullOrEmpty(cliOneCsvData.DIV1_CD) Then
                    sqlWhere += "   AND DIV1_CD = @DIV1_CD"
                End If
                If Not String.IsNullOrEmpty(cliOneCsvData.DIV2_CD) Then
                    sqlWhere += "   AND DIV2_CD = @DIV2_CD"
                End If
                If Not String.IsNullOrEmpty(cliOneCsvData.VOLUMEKEY) Then
                    sqlWhere += "   AND VOLUMEKEY = @VOLUMEKEY"
                End If
                ' Resolves the item's SERIAL_NO from LTI_MNGITEMINFO. The query has no ORDER BY,
                ' so if the optional filters leave several rows, Rows(0) is whichever row the
                ' database returns first.
                pDb.setSQLDa(" SELECT SERIAL_NO " & _
                           " FROM LTI_MNGITEMINFO" & _
                           " WHERE PATIENT_NO=@PATIENT_NO AND MNGITEM_CD=@MNGITEM_CD" & sqlWhere, False)

                pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)

                pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                pDb.setValDa("@MNGITEM_CD", cliOneCsvData.MNGITEM_CD)

                If Not String.IsNullOrEmpty(cliOneCsvData.DIV1_CD) Then
                    pDb.setParamDa("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setValDa("@DIV1_CD", cliOneCsvData.DIV1_CD)
                End If
                If Not String.IsNullOrEmpty(cliOneCsvData.DIV2_CD) Then
                    pDb.setParamDa("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setValDa("@DIV2_CD", cliOneCsvData.DIV2_CD)
                End If
                If Not String.IsNullOrEmpty(cliOneCsvData.VOLUMEKEY) Then
                    pDb.setParamDa("@VOLUMEKEY", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setValDa("@VOLUMEKEY", cliOneCsvData.VOLUMEKEY)
                End If

                pDb.execQueryDa(OneROW_DT_MNGITEMINFO)

                ' When no matching item exists, the record is flagged with E0015 and the method
                ' leaves before any transaction is opened, so nothing is written for it.
                If OneROW_DT_MNGITEMINFO Is Nothing OrElse OneROW_DT_MNGITEMINFO.Rows.Count <= 0 Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0015"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"管理物情報"})

                    Exit Sub
                End If

                OneROW_DT_LENDIFNO = New DataTable
                ' Reads the item's whole lending history with the newest LENDSERIAL_NO first, so
                ' Rows(0) below is the most recent lending.
                pDb.setSQLDa("SELECT PATIENT_NO" & _
                            " , MNGITEM_CD" & _
                            " , SERIAL_NO" & _
                            " , LENDSERIAL_NO" & _
                            " , SLIP_CD" & _
                            " , LENDAIM_CD" & _
                            " , LCT_CD" & _
                            " , ISSUE_DT" & _
                            " , EXPECTBACK_DT" & _
                            " , URGEDBACK_DT" & _
                            " , BACK_DT" & _
                            " , BORROWER_CD" & _
                            " , BORROWER_NM" & _
                            " , TAKER_CD" & _
                            " , TAKER_NM" & _
                            " , LENDCLERK_CD" & _
                            " , PERSONOFBACK_CD" & _
                            " , BACKCLERK_CD" & _
                            " , REMARKS" & _
                            " , LENDCMB1" & _
                            " , LENDCMB2" & _
                            " , LENDTEXT1" & _
                            " , LENDTEXT2" & _
                            " , LENDCHK1" & _
                            " , LENDCHK2" & _
                            " , LASTUPDUSER_CD" & _
                            " , LASTUPD_DT " & _
                            " FROM LTI_LENDINFO" & _
                            " WHERE PATIENT_NO=@PATIENT_NO AND MNGITEM_CD=@MNGITEM_CD AND SERIAL_NO=@SERIALNO" & _
                            " ORDER BY LENDSERIAL_NO DESC ", False)

                pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParamDa("@SERIALNO", clsDB.Enum_dbType.dbNVarChar)

                pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                pDb.setValDa("@MNGITEM_CD", cliOneCsvData.MNGITEM_CD)
                ' The serial found in the first item row is bound here as text, matching the
                ' NVarChar parameter type declared above it.
                pDb.setValDa("@SERIALNO", OneROW_DT_MNGITEMINFO.Rows(0)("SERIAL_NO").ToString)

                pDb.execQueryDa(OneROW_DT_LENDIFNO)


                ' With no history the item has never been lent, and the insert goes ahead.
                ' Otherwise only the newest row is checked. An empty BACK_DT there means the item
                ' is still out and the record is refused with E0034; a database NULL counts as
                ' empty because DBNull.ToString returns an empty string.
                If OneROW_DT_LENDIFNO IsNot Nothing AndAlso OneROW_DT_LENDIFNO.Rows.Count > 0 Then
                    '返却していない場合、エラーとする
                    If String.IsNullOrEmpty(OneROW_DT_LENDIFNO.Rows(0)("BACK_DT").ToString) Then
                        cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                        cliOneCsvData.ERR_CD = "E0034"
                        cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"貸出中の為"})

                        Exit Sub
                    End If
                End If
                ' The transaction covers only the insert; the two reads above run outside it.
                pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)

                ' LENDSERIAL_NO is numbered inside the INSERT itself, as ISNULL(MAX(LENDSERIAL_NO)
                ' + 1, 1) over the same patient, item and serial. With no earlier rows, MAX is
                ' NULL and the new row gets 1; with rows numbered 1 to 3, it gets 4. Every other
                ' value comes from the CSV record, the form's user ID or the clock.
                pDb.setSQL("INSERT INTO LTI_LENDINFO " & _
                    "( PATIENT_NO, MNGITEM_CD, SERIAL_NO, LENDSERIAL_NO,   LENDAIM_CD, LCT_CD, LCT_NM, ISSUE_DT, EXPECTBACK_DT,   BACK_DT, BORROWER_CD, BORROWER_NM, TAKER_CD, TAKER_NM,  LENDCLERK_CD, PERSONOFBACK_CD, BACKCLERK_CD, REMARKS, LENDCMB1,  LENDCMB2, LENDTEXT1, LENDTEXT2, LENDCHK1, LENDCHK2, LASTUPDUSER_CD, LASTUPD_DT)" & _
                " VALUES " & _
                    "(@PATIENT_NO, @MNGITEM_CD, @SERIAL_NO, " & _
                    "(  SELECT ISNULL(MAX(LENDSERIAL_NO) + 1, 1) AS LENDSERIAL_NO" & _
                    "   FROM LTI_LENDINFO" & _
                    "  WHERE PATIENT_NO = @PATIENT_NO AND MNGITEM_CD = @MNGITEM_CD AND SERIAL_NO = @SERIAL_NO)," & _
                    "@LENDAIM_CD, @LCT_CD, @LCT_NM, @ISSUE_DT, @EXPECTBACK_DT, @BACK_DT, @BORROWER_CD, @BORROWER_NM, @TAKER_CD, @TAKER_NM," & _
                    "@LENDCLERK_CD, @PERSONOFBACK_CD, @BACKCLERK_CD, @REMARKS, @LENDCMB1," & _
                    "@LENDCMB2, @LENDTEXT1, @LENDTEXT2, @LENDCHK1, @LENDCHK2," & _
                    "@LASTUPDUSER_CD, @LASTUPD_DT)", False)

                pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)

                pDb.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@MNGITEM_CD", cliOneCsvData.MNGITEM_CD)

                ' Here the same serial is bound as an integer through CInt. A value that cannot
                ' convert throws an exception that is not a SqlException, so it goes through the
                ' general handler below and ends the import.
                pDb.setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
                pDb.setVal("@SERIAL_NO", CInt(OneROW_DT_MNGITEMINFO.Rows(0)("SERIAL_NO")))

                pDb.setParam("@LENDAIM_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LENDAIM_CD", cliOneCsvData.LENDAIM_CD)

                pDb.setParam("@LCT_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LCT_CD", cliOneCsvData.LCT_CD)

                pDb.setParam("@LCT_NM", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LCT_NM", cliOneCsvData.LCT_NM)

                pDb.setParam("@ISSUE_DT", clsDB.Enum_dbType.dbDateTime)
                pDb.setVal("@ISSUE_DT", cliOneCsvData.ISSUE_DT)

                pDb.setParam("@EXPECTBACK_DT", clsDB.Enum_dbType.dbDateTime)
                pDb.setVal("@EXPECTBACK_DT", cliOneCsvData.EXPECTBACK_DT)


                pDb.setParam("@BORROWER_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@BORROWER_CD", cliOneCsvData.BORROWER_CD)

                pDb.setParam("@BORROWER_NM", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@BORROWER_NM", cliOneCsvData.BORROWER_NM)

                pDb.setParam("@TAKER_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@TAKER_CD", cliOneCsvData.TAKER_CD)

                pDb.setParam("@TAKER_NM", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@TAKER_NM", cliOneCsvData.TAKER_NM)

                pDb.setParam("@LENDCLERK_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LENDCLERK_CD", cliOneCsvData.LENDCLERK_CD)

                pDb.setParam("@BACK_DT", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@BACK_DT", cliOneCsvData.BACK_DT)

                pDb.setParam("@PERSONOFBACK_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@PERSONOFBACK_CD", cliOneCsvData.PERSONOFBACK_CD)

                pDb.setParam("@PERSONOFBACK_NM", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@PERSONOFBACK_NM", cliOneCsvData.PERSONOFBACK_NM)

                pDb.setParam("@BACKCLERK_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The form's user ID is used only when BACKCLERK_CD is Nothing. An empty string is
                ' not Nothing in this test, so it is bound unchanged.
                If cliOneCsvData.BACKCLERK_CD Is Nothing Then
                    pDb.setVal("@BACKCLERK_CD", cliRALMEVO030F010._userID)
                Else
                    pDb.setVal("@BACKCLERK_CD", cliOneCsvData.BACKCLERK_CD)
                End If

                pDb.setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@REMARKS", cliOneCsvData.COMMENT)

                pDb.setParam("@LENDCMB1", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LENDCMB1", cliOneCsvData.LENDCMB1)

                pDb.setParam("@LENDCMB2", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LENDCMB2", cliOneCsvData.LENDCMB2)

                pDb.setParam("@LENDTEXT1", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LENDTEXT1", cliOneCsvData.LENDTEXT1)

                pDb.setParam("@LENDTEXT2", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LENDTEXT2", cliOneCsvData.LENDTEXT2)

                pDb.setParam("@LENDCHK1", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LENDCHK1", cliOneCsvData.LENDCHK1)

                pDb.setParam("@LENDCHK2", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LENDCHK2", cliOneCsvData.LENDCHK2)

                pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
                pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The timestamp comes from the clock of the machine running the import, not from
                ' the database server.
                pDb.setVal("@LASTUPD_DT", DateTime.Now)

                pDb.execNonQuery(False)

                pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)
            Catch ex As SqlClient.SqlException
                If pDb.statTran() Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                cliRALMEVO030F010.ErrorProc(ex, True)
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR

            Catch ex As Exception
                If pDb.statTran() Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                Throw
            End Try
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 貸出予約情報設定
    ''' </summary>
    Private Sub setData_B(pDb As clsDB, cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_LENDINFO)
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", _
                Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                CST_PRD_NM, CST_FNC_NM, _
                "【貸出予約情報】データ登録処理 Start")

        Dim datLendPrepare As datLTI_LENDPREPARE = Nothing
        Dim datLendPrepare_Det As datLTI_LENDPREPARE_DETAIL = Nothing
        Dim dt As DataTable
        Dim sql_col_List As ArrayList

        Try
            Try
                sql_col_List = New ArrayList

                ' The slip code is built from characters 4, 6–7 and 9–10 (1-based, via Mid) of
                ' APPOINTMENT_DT followed by LCT_CD; for the placeholder text "abcdefghij" the
                ' date part is "dfgij". The "{0:000}" format pads to three digits only when LCT_CD
                ' holds a number; a string value is appended unchanged. Mid returns only the
                ' characters that exist, so a shorter APPOINTMENT_DT gives a shorter code.
                Dim SLIP_CD As String = Mid(cliOneCsvData.APPOINTMENT_DT, 4, 1) & Mid(cliOneCsvData.APPOINTMENT_DT, 6, 2) & Mid(cliOneCsvData.APPOINTMENT_DT, 9, 2) & String.Format("{0:000}", cliOneCsvData.LCT_CD)

                dt = Nothing
                dt = New DataTable
                ' There is one LTI_LENDPREPARE header row per slip code, and it is created only
                ' when missing. Records that share the same slip code therefore share a single
                ' header.
                pDb.setSQLDa("SELECT SLIP_CD" & _
                            " , RESULT_DT" & _
                            " ,  RESULTUSER_CD" & _
                            " , LASTUPDUSER_CD" & _
                            " , LASTUPD_DT " & _
                            " FROM LTI_LENDPREPARE" & _
                            " WHERE SLIP_CD =@SLIP_CD", False)
                pDb.setParamDa("@SLIP_CD", clsDB.Enum_dbType.dbNVarChar)

                pDb.setValDa("@SLIP_CD", SLIP_CD)

                pDb.execQueryDa(dt)


                '未存在の場合
                If dt Is Nothing OrElse dt.Rows.Count <= 0 Then
                    ' The header insert is committed in its own transaction before the detail is
                    ' touched. A later failure on the detail rolls back only the detail and leaves
                    ' this header in place.
                    pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)

                    pDb.setSQL(" INSERT INTO LTI_LENDPREPARE" & _
                               " ( SLIP_CD" & _
                               ", RESULT_DT" & _
                               ", RESULTUSER_CD" & _
                               ", LASTUPDUSER_CD" & _
                               ", LASTUPD_DT" & _
                               ")" & _
                               " VALUES " & _
                               "(@SLIP_CD,@RESULT_DT,@RESULTUSER_CD,@LASTUPDUSER_CD,@LASTUPD_DT)", False)

                    pDb.setParam("@SLIP_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@RESULT_DT", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@RESULTUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbNVarChar)

                    pDb.setVal("@SLIP_CD", SLIP_CD)
                    pDb.setVal("@RESULT_DT", DateTime.Now)
                    pDb.setVal("@RESULTUSER_CD", cliRALMEVO030F010._userID)
                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
                    pDb.setVal("@LASTUPD_DT", DateTime.Now)


                    pDb.execNonQuery(False)
                    pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)
                End If


                ' Looks up the detail row for this slip, patient, item and SERIAL_NO. SERIAL_NO
                ' here is the record's own value, which runProc sets to the record's position in
                ' the file; it is not the item serial that setData_A resolves.
                dt = New DataTable
                pDb.setSQLDa("SELECT REMARKS" & _
                            " , LASTUPDUSER_CD" & _
                            " , LASTUPD_DT " & _
                            " FROM LTI_LENDPREPARE_DETAIL" & _
                            " WHERE SLIP_CD =@SLIP_CD AND PATIENT_NO =@PATIENT_NO AND MNGITEM_CD =@MNGITEM_CD AND SERIAL_NO =@SERIAL_NO", False)
                pDb.setParamDa("@SLIP_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParamDa("@SERIAL_NO", clsDB.Enum_dbType.dbNVarChar)

                pDb.setValDa("@SLIP_CD", SLIP_CD)
                pDb.setValDa("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                pDb.setValDa("@MNGITEM_CD", cliOneCsvData.MNGITEM_CD)
                pDb.setValDa("@SERIAL_NO", cliOneCsvData.SERIAL_NO)

                pDb.execQueryDa(dt)


                '未存在の場合
                If dt Is Nothing OrElse dt.Rows.Count <= 0 Then


                    ' Only the SQL text is chosen here: an INSERT when no detail row exists,
                    ' otherwise an UPDATE of every non-key column matched on the same four keys.
                    ' Both statements use the same parameter names, so the single set of
                    ' setParam/setVal calls after this If serves either branch.
                    pDb.setSQL(" INSERT INTO LTI_LENDPREPARE_DETAIL" & _
                           " ( SLIP_CD" & _
                           ", PATIENT_NO" & _
                           ", MNGITEM_CD" & _
                           ", SERIAL_NO" & _
                           ", LENDAIM_CD" & _
                           ", LCT_CD" & _
                           ", LCT_NM" & _
                           ", ISSUE_DT" & _
                           ", EXPECTBACK_DT" & _
                           ", BACK_DT" & _
                           ", BORROWER_CD" & _
                           ", BORROWER_NM" & _
                           ", TAKER_CD" & _
                           ", TAKER_NM" & _
                           ", PERSONOFBACK_CD" & _
                           ", PERSONOFBACK_NM" & _
                           ", BACKCLERK_CD" & _
                           ", REMARKS" & _
                           ", LENDCMB1" & _
                           ", LENDCMB2" & _
                           ", LENDTEXT1" & _
                           ", LENDTEXT2" & _
                           ", LENDCHK1" & _
                           ", LENDCHK2" & _
                           ", APPOINTMENT_DT" & _
                           ", APPOINTMENT_TIME" & _
                           ", DEL_FLG" & _
                           ", LASTUPDUSER_CD" & _
                           ", LASTUPD_DT" & _
                           ")" & _
                           " VALUES " & _
                           "(@SLIP_CD,@PATIENT_NO,@MNGITEM_CD,@SERIAL_NO,@LENDAIM_CD,@LCT_CD,@LCT_NM,@ISSUE_DT,@EXPECTBACK_DT,@BACK_DT,@BORROWER_CD,@BORROWER_NM,@TAKER_CD,@TAKER_NM,@PERSONOFBACK_CD,@PERSONOFBACK_NM,@BACKCLERK_CD,@REMARKS,@LENDCMB1,@LENDCMB2,@LENDTEXT1,@LENDTEXT2,@LENDCHK1,@LENDCHK2,@APPOINTMENT_DT,@APPOINTMENT_TIME,@DEL_FLG,@LASTUPDUSER_CD,@LASTUPD_DT)", False)

                Else
                    'データが存在する場合は更新

                    pDb.setSQL(" UPDATE LTI_LENDPREPARE_DETAIL" & _
                             " SET " & _
                             " LENDAIM_CD                  = @LENDAIM_CD" & _
                             ",LCT_CD						= @LCT_CD" & _
                             ",LCT_NM						= @LCT_NM" & _
                             ",ISSUE_DT					= @ISSUE_DT" & _
                             ",EXPECTBACK_DT               = @EXPECTBACK_DT" & _
                             ",BACK_DT                     = @BACK_DT" & _
                             ",BORROWER_CD                 = @BORROWER_CD" & _
                             ",BORROWER_NM					= @BORROWER_NM" & _
                             ",TAKER_CD					= @TAKER_CD" & _
                             ",TAKER_NM					= @TAKER_NM" & _
                             ",PERSONOFBACK_CD             = @PERSONOFBACK_CD" & _
                             ",PERSONOFBACK_NM             = @PERSONOFBACK_NM" & _
                             ",BACKCLERK_CD				= @BACKCLERK_CD" & _
                             ",REMARKS						= @REMARKS" & _
                             ",LENDCMB1					= @LENDCMB1" & _
                             ",LENDCMB2					= @LENDCMB2" & _
                             ",LENDTEXT1                   = @LENDTEXT1" & _
                             ",LENDTEXT2					= @LENDTEXT2" & _
                             ",LENDCHK1					= @LENDCHK1" & _
                             ",LENDCHK2					= @LENDCHK2" & _
                             ",APPOINTMENT_DT			    = @APPOINTMENT_DT" & _
                             ",APPOINTMENT_TIME			= @APPOINTMENT_TIME" & _
                             ",DEL_FLG						= @DEL_FLG" & _
                             ",LASTUPDUSER_CD              = @LASTUPDUSER_CD" & _
                             ",LASTUPD_DT                  = @LASTUPD_DT" & _
                             " WHERE" & _
                             "      SLIP_CD      = @SLIP_CD" & _
                             " AND PATIENT_NO  = @PATIENT_NO" & _
                             " AND MNGITEM_CD  = @MNGITEM_CD" & _
                             " AND SERIAL_NO  = @SERIAL_NO", False)
                End If

                ' This second transaction spans only the detail write; the LENDDAYS lookup inside
                ' it is a read.
                pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)

                pDb.setParam("@SLIP_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@SERIAL_NO", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LENDAIM_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LCT_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LCT_NM", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@ISSUE_DT", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@EXPECTBACK_DT", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@BACK_DT", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@BORROWER_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@BORROWER_NM", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@TAKER_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@TAKER_NM", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@PERSONOFBACK_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@PERSONOFBACK_NM", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@BACKCLERK_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@REMARKS", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LENDCMB1", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LENDCMB2", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LENDTEXT1", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LENDTEXT2", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LENDCHK1", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LENDCHK2", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@APPOINTMENT_DT", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@APPOINTMENT_TIME", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@DEL_FLG", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbNVarChar)

                pDb.setVal("@SLIP_CD", SLIP_CD)
                pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
                pDb.setVal("@MNGITEM_CD", cliOneCsvData.MNGITEM_CD)
                pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
                pDb.setVal("@LENDAIM_CD", cliOneCsvData.LENDAIM_CD)
                pDb.setVal("@LCT_CD", cliOneCsvData.LCT_CD)
                pDb.setVal("@LCT_NM", cliOneCsvData.LCT_NM)
                pDb.setVal("@ISSUE_DT", cliOneCsvData.ISSUE_DT)

                ' For a String, "= Nothing" is true for both Nothing and "". A blank
                ' expected-return date in the CSV therefore triggers the default calculation.
                If cliOneCsvData.EXPECTBACK_DT = Nothing Then

                    ' The default return date comes from LTM_LENDAIM.LENDDAYS for the record's
                    ' purpose code. This read uses the Da-suffixed calls, as every read in this
                    ' file does, while the pending write was prepared with setSQL/setParam.
                    pDb.setSQLDa("SELECT LENDDAYS FROM LTM_LENDAIM WHERE LENDAIM_CD =@LENDAIM_CD", False)
                    pDb.setParamDa("@LENDAIM_CD", clsDB.Enum_dbType.dbNVarChar)
                    pDb.setValDa("@LENDAIM_CD", cliOneCsvData.LENDAIM_CD)
                    Using dt_lendim As New DataTable
                        pDb.execQueryDa(dt_lendim)

                        If dt_lendim.Rows.Count > 0 Then
                            If cliOneCsvData.ISSUE_DT = Nothing Then
                            Else
                                ' Expected return is the issue date plus LENDDAYS days, with the
                                ' text value converted implicitly for AddDays; a LENDDAYS of 14
                                ' puts it 14 days after ISSUE_DT. An empty ISSUE_DT leaves
                                ' EXPECTBACK_DT blank. An ISSUE_DT that CDate cannot parse throws
                                ' into the general handler below.
                                cliOneCsvData.EXPECTBACK_DT = CDate(cliOneCsvData.ISSUE_DT).AddDays(dt_lendim.Rows(0)(0).ToString)
                            End If
                        Else
                            ' When no purpose row exists, the return date stays empty.
                            cliOneCsvData.EXPECTBACK_DT = Nothing
                        End If
                    End Using
                End If

                ' The derived date was written back into the record object. The import log row
                ' written later in runProc therefore shows the computed value, not the blank CSV
                ' field.
                pDb.setVal("@EXPECTBACK_DT", cliOneCsvData.EXPECTBACK_DT)
                pDb.setVal("@BACK_DT", cliOneCsvData.BACK_DT)
                pDb.setVal("@BORROWER_CD", cliOneCsvData.BORROWER_CD)
                pDb.setVal("@BORROWER_NM", cliOneCsvData.BORROWER_NM)
                pDb.setVal("@TAKER_CD", cliOneCsvData.TAKER_CD)
                pDb.setVal("@TAKER_NM", cliOneCsvData.TAKER_NM)
                pDb.setVal("@PERSONOFBACK_CD", cliOneCsvData.PERSONOFBACK_CD)
                pDb.setVal("@PERSONOFBACK_NM", cliOneCsvData.PERSONOFBACK_NM)
                pDb.setVal("@BACKCLERK_CD", cliOneCsvData.BACKCLERK_CD)
                pDb.setVal("@REMARKS", cliOneCsvData.COMMENT)
                pDb.setVal("@LENDCMB1", cliOneCsvData.LENDCMB1)
                pDb.setVal("@LENDCMB2", cliOneCsvData.LENDCMB2)
                pDb.setVal("@LENDTEXT1", cliOneCsvData.LENDTEXT1)
                pDb.setVal("@LENDTEXT2", cliOneCsvData.LENDTEXT2)
                pDb.setVal("@LENDCHK1", cliOneCsvData.LENDCHK1)
                pDb.setVal("@LENDCHK2", cliOneCsvData.LENDCHK2)

                pDb.setVal("@APPOINTMENT_DT", cliOneCsvData.APPOINTMENT_DT)
                pDb.setVal("@APPOINTMENT_TIME", cliOneCsvData.APPOINTMENT_TIME)
                ' New and updated detail rows are both stored with DEL_FLG "0". An update
                ' therefore resets any other flag value on an existing row.
                pDb.setVal("@DEL_FLG", "0")
                pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
                pDb.setVal("@LASTUPD_DT", DateTime.Now)


                pDb.execNonQuery(False)

                pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)
            Catch ex As SqlClient.SqlException
                If pDb.statTran() Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                cliRALMEVO030F010.ErrorProc(ex, True)
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR

            Catch ex As Exception
                If pDb.statTran() Then pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                Throw
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' V4レイアウトへ変換
    ''' </summary>
    Private Sub setV4Cls(oneCsv As String(), cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_LENDINFO)
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", _
                Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                CST_PRD_NM, CST_FNC_NM, _
                "【貸出予約情報】V4レイアウト変換 Start")
        Dim i As Integer
        Try
            '--------------------------------------------------
            '1行CSVを変換
            '--------------------------------------------------
            For i = 0 To UBound(oneCsv, 1)
                ' Null characters become spaces and then the right side is trimmed, so trailing
                ' padding of either kind is removed while leading spaces stay. For example, "123"
                ' followed by two null characters becomes "123". The array is changed in place, so
                ' the caller's oneCsv holds the cleaned values too.
                oneCsv(i) = oneCsv(i).Replace(ControlChars.NullChar, " "c)     'NullChar-->SPC
                oneCsv(i) = RTrim(oneCsv(i))        'RSPC-CUT
            Next i

            ' The object is reused for every record, so it is cleared before assignment. Mapping
            ' is purely positional, from field 0 (data type) to field 29 (appointment time).
            ' Fields 30 to 34 are cleaned above but never mapped, and the five YOBI spare fields
            ' are always set empty.
            cliOneCsvData.clear()
            cliOneCsvData.DATATYPE = oneCsv(0)
            cliOneCsvData.PATIENT_NO = oneCsv(1)
            cliOneCsvData.MNGITEM_CD = oneCsv(2)
            cliOneCsvData.DIV1_CD = oneCsv(3)
            cliOneCsvData.DIV2_CD = oneCsv(4)
            cliOneCsvData.VOLUMEKEY = oneCsv(5)
            cliOneCsvData.PREPARE_GRP_CD = oneCsv(6)
            cliOneCsvData.LENDAIM_CD = oneCsv(7)
            cliOneCsvData.LCT_CD = oneCsv(8)
            cliOneCsvData.LCT_NM = oneCsv(9)
            cliOneCsvData.ISSUE_DT = oneCsv(10)
            cliOneCsvData.EXPECTBACK_DT = oneCsv(11)
            cliOneCsvData.BACK_DT = oneCsv(12)
            cliOneCsvData.BORROWER_CD = oneCsv(13)
            cliOneCsvData.BORROWER_NM = oneCsv(14)
            cliOneCsvData.TAKER_CD = oneCsv(15)
            cliOneCsvData.TAKER_NM = oneCsv(16)
            cliOneCsvData.PERSONOFBACK_CD = oneCsv(17)
            cliOneCsvData.PERSONOFBACK_NM = oneCsv(18)
            cliOneCsvData.LENDCLERK_CD = oneCsv(19)
            cliOneCsvData.BACKCLERK_CD = oneCsv(20)
            cliOneCsvData.LENDCMB1 = oneCsv(21)
            cliOneCsvData.LENDCMB2 = oneCsv(22)
            cliOneCsvData.LENDTEXT1 = oneCsv(23)
            cliOneCsvData.LENDTEXT2 = oneCsv(24)
            cliOneCsvData.LENDCHK1 = oneCsv(25)
            cliOneCsvData.LENDCHK2 = oneCsv(26)
            cliOneCsvData.COMMENT = oneCsv(27)
            cliOneCsvData.APPOINTMENT_DT = oneCsv(28)
            cliOneCsvData.APPOINTMENT_TIME = oneCsv(29)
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
    ''' CSVチェック（必須(管理物マスタ等値チェック)）
    ''' </summary>
    '''<param name="cliOneCsvData">CSV項目</param>
    ''' <returns>True=OK、False=NG</returns>
    ''' <remarks></remarks>
    Private Function chkCSV(cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_LENDINFO,
                            pDb As clsDB) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", _
               Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
               CST_PRD_NM, CST_FNC_NM, _
               "【貸出予約情報】CSVチェック処理 Start")

        ' chkString lists the accepted data types. inputDisit, cliCsvCol and itemNameList are
        ' parallel by position, and kensaSts_K00 holds the result of the item-code check.
        Dim chkString As Char()
        Dim inputDisit As List(Of Integer) = Nothing
        Dim cliCsvCol As List(Of String) = Nothing
        Dim kensaSts_K00 As Integer = -1

        Dim itemNameList As List(Of String)

        Try
            cliCsvCol = New List(Of String)

            chkString = {"A"c, "B"c}

            ' The order of these additions is the column index used by the Select Case below and
            ' the position read from setInputDisit and getItemName. Inserting or moving a field
            ' shifts all three.
            cliCsvCol.Add(cliOneCsvData.DATATYPE)               'データ種別
            cliCsvCol.Add(cliOneCsvData.PATIENT_NO)             '患者番号
            cliCsvCol.Add(cliOneCsvData.MNGITEM_CD)             '管理物コード
            cliCsvCol.Add(cliOneCsvData.DIV1_CD)                '区分１
            cliCsvCol.Add(cliOneCsvData.DIV2_CD)                '区分２
            cliCsvCol.Add(cliOneCsvData.VOLUMEKEY)              '分冊情報KEY
            cliCsvCol.Add(cliOneCsvData.PREPARE_GRP_CD)         '貸出準備グループ

            cliCsvCol.Add(cliOneCsvData.LENDAIM_CD)             '貸出目的ｺｰﾄﾞ
            cliCsvCol.Add(cliOneCsvData.LCT_CD)                 '所在場所CD
            cliCsvCol.Add(cliOneCsvData.LCT_NM)                 '貸出場所名称
            cliCsvCol.Add(cliOneCsvData.ISSUE_DT)               '貸出日
            cliCsvCol.Add(cliOneCsvData.EXPECTBACK_DT)          '返却予定日

            cliCsvCol.Add(cliOneCsvData.BACK_DT)                '返却日
            cliCsvCol.Add(cliOneCsvData.BORROWER_CD)            '借用者ｺｰﾄﾞ
            cliCsvCol.Add(cliOneCsvData.BORROWER_NM)            '借用者名称
            cliCsvCol.Add(cliOneCsvData.TAKER_CD)               '帯出者ｺｰﾄﾞ
            cliCsvCol.Add(cliOneCsvData.TAKER_NM)               '帯出者名称

            cliCsvCol.Add(cliOneCsvData.PERSONOFBACK_CD)        '返却者ｺｰﾄﾞ
            cliCsvCol.Add(cliOneCsvData.PERSONOFBACK_NM)        '返却者名称
            cliCsvCol.Add(cliOneCsvData.LENDCLERK_CD)           '貸出取扱者ｺｰﾄﾞ
            cliCsvCol.Add(cliOneCsvData.BACKCLERK_CD)           '返却取扱者ｺｰﾄﾞ
            cliCsvCol.Add(cliOneCsvData.LENDCMB1)               '貸出ｺﾝﾎﾞ１

            cliCsvCol.Add(cliOneCsvData.LENDCMB2)               '貸出ｺﾝﾎﾞ２
            cliCsvCol.Add(cliOneCsvData.LENDTEXT1)              '貸出ﾃｷｽﾄ１
            cliCsvCol.Add(cliOneCsvData.LENDTEXT2)              '貸出ﾃｷｽﾄ２
            cliCsvCol.Add(cliOneCsvData.LENDCHK1)               '貸出チェック１
            cliCsvCol.Add(cliOneCsvData.LENDCHK2)               '貸出チェック２

            cliCsvCol.Add(cliOneCsvData.COMMENT)                'コメント
            cliCsvCol.Add(cliOneCsvData.APPOINTMENT_DT)         '予約日
            cliCsvCol.Add(cliOneCsvData.APPOINTMENT_TIME)       '予約時間

            itemNameList = getItemName()
            inputDisit = setInputDisit()       '入力桁数を取得

            ' chkCsvDisit receives every collected column together with the widths and names, and
            ' it runs before any per-column rule. A False return ends validation there.
            If chkCsvDisit(cliCsvCol, inputDisit, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE, itemNameList) = False Then Return False

            Dim isNocheck As Boolean = False
            ' Columns 0–2 (data type, patient number and item code) must be present; the others
            ' may be empty unless a rule below says otherwise. The first failure returns at once,
            ' so only the first problem found is recorded on the record.
            For iCol As Integer = 0 To cliCsvCol.Count - 1
                isNocheck = False
                Select Case iCol
                    Case 0, 1, 2
                        isNocheck = True
                    Case Else
                        isNocheck = False
                End Select

                '項目チェック
                If isNocheck = True AndAlso Not chkCsvRequiredItem(cliCsvCol(iCol), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) Then Return False

                Select Case iCol

                    Case 0
                        'データ種別
                        'データ種別”A”・”B”ならＯｋ
                        If chkCsvDATA_TYPE(cliCsvCol(iCol), chkString, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False

                    ' The exact length of 10 for this column is checked separately after the loop,
                    ' and chkCsvNum then runs on it again.
                    Case 1
                        '数字であればＯｋ
                        If chkCsvPATIENT_NO(cliCsvCol(iCol), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False

                    Case 2
                        ' Any return value other than -1 passes. The value is kept in
                        ' kensaSts_K00, but nothing else in this method reads it.
                        kensaSts_K00 = chkCsvMNGITEM_CD(dtLTM_MNGITEM_ALL, cliCsvCol(iCol), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE)
                        If kensaSts_K00 = -1 Then Return False

                    ' Columns 10, 11 and 12 are ISSUE_DT, EXPECTBACK_DT and BACK_DT.
                    Case 10, 11, 12
                        '数字のみ（８桁）であればＯｋ
                        If chkCsvDate(cliCsvCol(iCol), cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False

                    Case 25, 26
                        'LENDCHK1
                        'LENDCHK2
                        Dim LENDCHK As String = cliCsvCol(iCol)
                        ' Only the exact strings "0" and "1" pass, so a blank check field also
                        ' fails here even though these columns are not in the required set. For
                        ' example, "1" passes, while "" or "Y" gives E0030 with the offending
                        ' value shown in brackets.
                        If LENDCHK = "0" OrElse LENDCHK = "1" Then
                        Else
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                            cliOneCsvData.ERR_CD = "E0030"
                            cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"チェック項目", "対象外のデータ", Nothing}) & "[" & cliCsvCol(iCol) & "]"
                            Return False
                        End If


                End Select
            Next iCol

            ' The length is tested on text that setV4Cls has already right-trimmed. "0000012345"
            ' passes, while "12345" fails with E0035.
            If cliOneCsvData.PATIENT_NO.Length <> 10 Then
                cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                cliOneCsvData.ERR_CD = "E0035"
                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"患者番号の桁数", Nothing})
                Return False
            End If

            If chkCsvNum(cliOneCsvData.PATIENT_NO, cliOneCsvData.ERR_FLG, cliOneCsvData.ERR_CD, cliOneCsvData.MESSAGE) = False Then Return False

            ' A record that names a volume must have a parent item row with the same patient, item
            ' and divisions and a NULL VOLUMEKEY. Otherwise the record gets E0015 with the volume
            ' key appended to the message.
            If Not String.IsNullOrEmpty(cliOneCsvData.VOLUMEKEY) Then
                If Not existMngItemInfo_Vol_Null(pDb, _
           cliOneCsvData.PATIENT_NO, cliOneCsvData.MNGITEM_CD, cliOneCsvData.DIV1_CD, cliOneCsvData.DIV2_CD) Then
                    cliOneCsvData.ERR_FLG = cstERR_FLG_ERR
                    cliOneCsvData.ERR_CD = "E0015"
                    cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD, {"管理物情報に親データ", Nothing}) & "[" & cliOneCsvData.VOLUMEKEY & "]"
                    Return False
                End If
            End If

            ' Final lookup using every key the record supplies. A miss is flagged "2" with E0004,
            ' which runProc counts as slight rather than as a regular error.
            If Not existMngItemInfo(pDb, _
                                    cliOneCsvData.PATIENT_NO, _
                                    cliOneCsvData.MNGITEM_CD, _
                                    cliOneCsvData.DIV1_CD, _
                                    cliOneCsvData.DIV2_CD, _
                                    cliOneCsvData.VOLUMEKEY) Then
                cliOneCsvData.ERR_FLG = "2"
                cliOneCsvData.ERR_CD = "E0004"

                cliOneCsvData.MESSAGE = cliClsMsg.getMessage(cliOneCsvData.ERR_CD)
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        Finally
            ' The lists are cleared and released whether validation passed, failed or threw.
            If inputDisit IsNot Nothing Then
                inputDisit.Clear()
            End If
            inputDisit = Nothing
            If Not cliCsvCol Is Nothing Then
                cliCsvCol.Clear()
            End If
            cliCsvCol = Nothing
            chkString = Nothing
        End Try

    End Function

    Private Function setInputDisit() As List(Of Integer)
        ' Widths by column position, passed to chkCsvDisit alongside cliCsvCol. The list holds 35
        ' entries, and the first 30 line up with the columns collected in chkCSV. For example,
        ' position 1 (patient number) has 10, position 5 (VOLUMEKEY) has 1 and position 27
        ' (comment) has 100; the last five are 1 each.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", _
                  Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                  CST_PRD_NM, CST_FNC_NM, _
                  "【貸出予約情報】桁数定義 Start")
        Dim inputDisit As List(Of Integer) = Nothing

        Try
            inputDisit = New List(Of Integer)

            inputDisit.Add(1)
            inputDisit.Add(10)
            inputDisit.Add(3)
            inputDisit.Add(10)
            inputDisit.Add(10)
            inputDisit.Add(1)
            inputDisit.Add(15)
            inputDisit.Add(2)
            inputDisit.Add(3)
            inputDisit.Add(10)

            inputDisit.Add(10)
            inputDisit.Add(10)
            inputDisit.Add(10)
            inputDisit.Add(8)
            inputDisit.Add(20)
            inputDisit.Add(8)
            inputDisit.Add(20)
            inputDisit.Add(8)
            inputDisit.Add(20)
            inputDisit.Add(8)

            inputDisit.Add(8)
            inputDisit.Add(2)
            inputDisit.Add(2)
            inputDisit.Add(10)
            inputDisit.Add(10)
            inputDisit.Add(1)
            inputDisit.Add(1)
            inputDisit.Add(100)
            inputDisit.Add(10)
            inputDisit.Add(5)

            inputDisit.Add(1)
            inputDisit.Add(1)
            inputDisit.Add(1)
            inputDisit.Add(1)
            inputDisit.Add(1)

            Return inputDisit
        Catch ex As Exception
            Throw
        End Try
    End Function


    Private Function getItemName() As List(Of String)
        ' Display names by the same positions as cliCsvCol, handed to chkCsvDisit together with
        ' the widths. It holds 30 entries, matching the collected columns.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", _
                  Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                  CST_PRD_NM, CST_FNC_NM, _
                  "【貸出予約情報】名称設定 Start")

        Dim itemNameList As New List(Of String)

        Try
            itemNameList.Add("データ種別")
            itemNameList.Add("患者番号")
            itemNameList.Add("管理物コード")
            itemNameList.Add("区分１")
            itemNameList.Add("区分２")
            itemNameList.Add("分冊連番")
            itemNameList.Add("貸出準備グループ")

            itemNameList.Add("貸出目的コード")
            itemNameList.Add("所在場所コード")
            itemNameList.Add("貸出場所名称")
            itemNameList.Add("貸出日")
            itemNameList.Add("返却予定日")

            itemNameList.Add("返却日")
            itemNameList.Add("借用者コード")
            itemNameList.Add("借用者名")
            itemNameList.Add("帯出者コード")
            itemNameList.Add("帯出者名")

            itemNameList.Add("返却者コード")
            itemNameList.Add("返却者名称")
            itemNameList.Add("貸出取扱者コード")
            itemNameList.Add("返却取扱者コード")
            itemNameList.Add("貸出コンボ１")

            itemNameList.Add("貸出コンボ２")
            itemNameList.Add("貸出テキスト１")
            itemNameList.Add("貸出テキスト２")
            itemNameList.Add("貸出チェック１")
            itemNameList.Add("貸出チェック２")

            itemNameList.Add("コメント")
            itemNameList.Add("予約日")
            itemNameList.Add("予約時間")
            Return itemNameList
        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' ログ登録
    ''' </summary>
    ''' <param name="pDb"></param>
    ''' <param name="cliOneCsvData"></param>
    ''' <remarks></remarks>
    Private Sub setSqlParam_MTT_IMP_LOG(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_LENDINFO)
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", _
                Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
                CST_PRD_NM, CST_FNC_NM, _
                "【貸出予約情報】ログ登録 Start")

        Try
            ' Writes one log row per record, whether it succeeded or not, mirroring every field of
            ' the record plus its outcome (ERR_FLG, ERR_CD, MESSAGE and MODULE_CD). It is called
            ' after setData_A/B, so it records values those methods derived, such as a computed
            ' EXPECTBACK_DT.
            pDb.setSQL(" INSERT INTO LTT_IMP_LOG_LENDINFO (" & _
                       " REG_DT" & _
                       ", SERIAL_NO" & _
                       ", ERR_FLG" & _
                       ", DATA_TYPE" & _
                       ", PATIENT_NO" & _
                       ", MNGITEM_CD" & _
                       ", DIV1_CD" & _
                       ", DIV2_CD" & _
                       ", VOLUMEKEY" & _
                       ", PREPARE_GRP_CD" & _
                       ", LENDAIM_CD" & _
                       ", LCT_CD" & _
                       ", LCT_NM" & _
                       ", ISSUE_DT" & _
                       ", EXPECTBACK_DT" & _
                       ", BACK_DT" & _
                       ", BORROWER_CD" & _
                       ", BORROWER_NM" & _
                       ", TAKER_CD" & _
                       ", TAKER_NM" & _
                       ", LENDCLERK_CD" & _
                       ", PERSONOFBACK_CD" & _
                       ", PERSONOFBACK_NM" & _
                       ", BACKCLERK_CD" & _
                       ", LENDCMB1" & _
                       ", LENDCMB2" & _
                       ", LENDTEXT1" & _
                       ", LENDTEXT2" & _
                       ", LENDCHK1" & _
                       ", LENDCHK2" & _
                       ", COMMENT" & _
                       ", APPOINTMENT_DT" & _
                       ", APPOINTMENT_TIME" & _
                       ", SPARE01" & _
                       ", SPARE02" & _
                       ", SPARE03" & _
                       ", SPARE04" & _
                       ", SPARE05" & _
                       ", MODULE_CD" & _
                       ", ERR_CD" & _
                       ", MESSAGE" & _
                       ", LASTUPDUSER_CD" & _
                       ", LASTUPD_DT" & _
                      ")" & _
                       " VALUES " & _
                       "(@REG_DT,@SERIAL_NO,@ERR_FLG,@DATA_TYPE,@PATIENT_NO,@MNGITEM_CD,@DIV1_CD,@DIV2_CD,@VOLUMEKEY,@PREPARE_GRP_CD,@LENDAIM_CD,@LCT_CD,@LCT_NM,@ISSUE_DT,@EXPECTBACK_DT,@BACK_DT,@BORROWER_CD,@BORROWER_NM,@TAKER_CD,@TAKER_NM,@LENDCLERK_CD,@PERSONOFBACK_CD,@PERSONOFBACK_NM,@BACKCLERK_CD,@LENDCMB1,@LENDCMB2,@LENDTEXT1,@LENDTEXT2,@LENDCHK1,@LENDCHK2,@COMMENT,@APPOINTMENT_DT,@APPOINTMENT_TIME,@SPARE01,@SPARE02,@SPARE03,@SPARE04,@SPARE05,@MODULE_CD,@ERR_CD,@MESSAGE,@LASTUPDUSER_CD,@LASTUPD_DT)", False)

            pDb.setParam("@REG_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@ERR_FLG", clsDB.Enum_dbType.dbInt)
            pDb.setParam("@DATA_TYPE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@VOLUMEKEY", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PREPARE_GRP_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDAIM_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LCT_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LCT_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ISSUE_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@EXPECTBACK_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BACK_DT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BORROWER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BORROWER_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@TAKER_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PERSONOFBACK_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@PERSONOFBACK_NM", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDCLERK_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@BACKCLERK_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDCMB1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDCMB2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDTEXT1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDTEXT2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDCHK1", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LENDCHK2", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@COMMENT", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@APPOINTMENT_DT", clsDB.Enum_dbType.dbDateTime)
            pDb.setParam("@APPOINTMENT_TIME", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE01", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE02", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE03", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE04", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@SPARE05", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MODULE_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@ERR_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@MESSAGE", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)

            pDb.setVal("@REG_DT", DateTime.Now)
            ' The record's position in the file, set by runProc before validation.
            pDb.setVal("@SERIAL_NO", cliOneCsvData.SERIAL_NO)
            ' ERR_FLG is bound as an integer, so flag strings such as "0" and "2" must convert to
            ' numbers.
            pDb.setVal("@ERR_FLG", cliOneCsvData.ERR_FLG)
            pDb.setVal("@DATA_TYPE", cliOneCsvData.DATATYPE)
            pDb.setVal("@PATIENT_NO", cliOneCsvData.PATIENT_NO)
            pDb.setVal("@MNGITEM_CD", cliOneCsvData.MNGITEM_CD)
            pDb.setVal("@DIV1_CD", cliOneCsvData.DIV1_CD)
            pDb.setVal("@DIV2_CD", cliOneCsvData.DIV2_CD)
            pDb.setVal("@VOLUMEKEY", cliOneCsvData.VOLUMEKEY)
            pDb.setVal("@PREPARE_GRP_CD", cliOneCsvData.PREPARE_GRP_CD)
            pDb.setVal("@LENDAIM_CD", cliOneCsvData.LENDAIM_CD)
            pDb.setVal("@LCT_CD", cliOneCsvData.LCT_CD)
            pDb.setVal("@LCT_NM", cliOneCsvData.LCT_NM)
            pDb.setVal("@ISSUE_DT", cliOneCsvData.ISSUE_DT)
            pDb.setVal("@EXPECTBACK_DT", cliOneCsvData.EXPECTBACK_DT)
            pDb.setVal("@BACK_DT", cliOneCsvData.BACK_DT)
            pDb.setVal("@BORROWER_CD", cliOneCsvData.BORROWER_CD)
            pDb.setVal("@BORROWER_NM", cliOneCsvData.BORROWER_NM)
            pDb.setVal("@TAKER_CD", cliOneCsvData.TAKER_CD)
            pDb.setVal("@TAKER_NM", cliOneCsvData.TAKER_NM)
            pDb.setVal("@PERSONOFBACK_CD", cliOneCsvData.PERSONOFBACK_CD)
            pDb.setVal("@PERSONOFBACK_NM", cliOneCsvData.PERSONOFBACK_NM)
            pDb.setVal("@LENDCLERK_CD", cliOneCsvData.LENDCLERK_CD)
            pDb.setVal("@BACKCLERK_CD", cliOneCsvData.BACKCLERK_CD)
            pDb.setVal("@LENDCMB1", cliOneCsvData.LENDCMB1)
            pDb.setVal("@LENDCMB2", cliOneCsvData.LENDCMB2)
            pDb.setVal("@LENDTEXT1", cliOneCsvData.LENDTEXT1)
            pDb.setVal("@LENDTEXT2", cliOneCsvData.LENDTEXT2)
            pDb.setVal("@LENDCHK1", cliOneCsvData.LENDCHK1)
            pDb.setVal("@LENDCHK2", cliOneCsvData.LENDCHK2)
            pDb.setVal("@COMMENT", cliOneCsvData.COMMENT)
            pDb.setVal("@APPOINTMENT_DT", cliOneCsvData.APPOINTMENT_DT)
            pDb.setVal("@APPOINTMENT_TIME", cliOneCsvData.APPOINTMENT_TIME)
            pDb.setVal("@SPARE01", cliOneCsvData.YOBI1)
            pDb.setVal("@SPARE02", cliOneCsvData.YOBI2)
            pDb.setVal("@SPARE03", cliOneCsvData.YOBI3)
            pDb.setVal("@SPARE04", cliOneCsvData.YOBI4)
            pDb.setVal("@SPARE05", cliOneCsvData.YOBI5)
            pDb.setVal("@MODULE_CD", cliOneCsvData.MODULE_CD)
            pDb.setVal("@ERR_CD", cliOneCsvData.ERR_CD)
            pDb.setVal("@MESSAGE", cliOneCsvData.MESSAGE)
            pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO030F010._userID)
            pDb.setVal("@LASTUPD_DT", DateTime.Now)
            ' Runs without a transaction started here, unlike the writes in setData_A/B. Nothing
            ' around the call in runProc catches a failure, so an error here ends the import.
            pDb.execNonQuery()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 管理物情報の有無チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function existMngItemInfo(pDb As clsDB, strPatient_No As String, strMngItem_Cd As String, strDiv1_Cd As String, strDiv2_Cd As String, strVolumeKey As String) As Boolean
        ' An existence test using TOP 1. Patient and item always filter, while DIV1_CD, DIV2_CD
        ' and VOLUMEKEY filter only when non-empty. Passing empty values for all three therefore
        ' asks only whether any row exists for that patient and item.
        Dim dt As DataTable = Nothing
        Dim strSQL As String = String.Empty
        Try
            dt = New DataTable
            strSQL = " SELECT TOP 1 PATIENT_NO" & _
                " FROM LTI_MNGITEMINFO" & _
                " WHERE PATIENT_NO = @PATIENT_NO" & _
                       "   AND MNGITEM_CD = @MNGITEM_CD"

            If Not String.IsNullOrEmpty(strDiv1_Cd) Then
                strSQL += "   AND DIV1_CD = @DIV1_CD"
            End If
            If Not String.IsNullOrEmpty(strDiv2_Cd) Then
                strSQL += "   AND DIV2_CD = @DIV2_CD"
            End If
            If Not String.IsNullOrEmpty(strVolumeKey) Then
                strSQL += "   AND VOLUMEKEY = @VOLUMEKEY"
            End If

            pDb.setSQLDa(strSQL, False)

            pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", strPatient_No)

            pDb.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@MNGITEM_CD", strMngItem_Cd)

            ' These bindings mirror the clause conditions above one for one, so each placeholder
            ' that was added gets a value.
            If Not String.IsNullOrEmpty(strDiv1_Cd) Then
                pDb.setParamDa("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV1_CD", strDiv1_Cd)
            End If
            If Not String.IsNullOrEmpty(strDiv2_Cd) Then
                pDb.setParamDa("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV2_CD", strDiv2_Cd)
            End If
            If Not String.IsNullOrEmpty(strVolumeKey) Then
                pDb.setParamDa("@VOLUMEKEY", clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@VOLUMEKEY", strVolumeKey)
            End If

            pDb.execQueryDa(dt)

            ' Any returned row means the item exists; the row's content is not used.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                Return True

            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        Finally
            dt = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 管理物情報の有無チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function existMngItemInfo_Vol_Null(pDb As clsDB, strPatient_No As String, strMngItem_Cd As String, strDiv1_Cd As String, strDiv2_Cd As String) As Boolean
        ' The same test as existMngItemInfo, but it always requires VOLUMEKEY IS NULL. chkCSV uses
        ' it to find the volume-less parent row of a volume.
        Dim dt As DataTable = Nothing
        Dim strSQL As String = String.Empty
        Try
            dt = New DataTable
            strSQL = " SELECT TOP 1 PATIENT_NO" & _
                " FROM LTI_MNGITEMINFO" & _
                " WHERE PATIENT_NO = @PATIENT_NO" & _
                       "   AND MNGITEM_CD = @MNGITEM_CD"

            If Not String.IsNullOrEmpty(strDiv1_Cd) Then
                strSQL += "   AND DIV1_CD = @DIV1_CD"
            End If
            If Not String.IsNullOrEmpty(strDiv2_Cd) Then
                strSQL += "   AND DIV2_CD = @DIV2_CD"
            End If

            ' The NULL test is fixed SQL text, so no parameter is bound for it.
            strSQL += "   AND VOLUMEKEY IS NULL"
            pDb.setSQLDa(strSQL, False)

            pDb.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", strPatient_No)

            pDb.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@MNGITEM_CD", strMngItem_Cd)

            If Not String.IsNullOrEmpty(strDiv1_Cd) Then
                pDb.setParamDa("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV1_CD", strDiv1_Cd)
            End If
            If Not String.IsNullOrEmpty(strDiv2_Cd) Then
                pDb.setParamDa("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DIV2_CD", strDiv2_Cd)
            End If

            strSQL += "   AND VOLUMEKEY IS NULL"
            pDb.execQueryDa(dt)

            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        Finally
            dt = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 検査実行情報の不足情報取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getLendPrepare(pDb As clsDB,
                            cliOneCsvData As clsRALMEVO_LTT_IMP_LOG_LENDINFO,
                            ByRef cliLendPrepare_DB As cliLTI_LENDPREPARE)
        ' Reads one LTI_LENDPREPARE header and copies SLIP_CD, RESULT_DT and RESULTUSER_CD into
        ' the ByRef object. The slip code it looks up is the record's LCT_CD.
        Dim dt As DataTable = Nothing
        Try
            dt = New DataTable
            pDb.setSQLDa("SELECT SLIP_CD" & _
                         " , RESULT_DT" & _
                         " ,  RESULTUSER_CD" & _
                         " , LASTUPDUSER_CD" & _
                         " , LASTUPD_DT " & _
                         " FROM LTI_LENDPREPARE" & _
                         " WHERE SLIP_CD =@SLIP_CD", False)
            pDb.setParamDa("@SLIP_CD", clsDB.Enum_dbType.dbNVarChar)

            pDb.setValDa("@SLIP_CD", cliOneCsvData.LCT_CD)

            pDb.execQueryDa(dt)

            ' When no header exists, the method returns and leaves the passed object untouched
            ' rather than resetting it.
            If dt Is Nothing OrElse dt.Rows.Count <= 0 Then
                Exit Sub
            Else
                cliLendPrepare_DB.SLIP_CD = dt.Rows(0)("SLIP_CD").ToString()
                cliLendPrepare_DB.RESULT_DT = dt.Rows(0)("RESULT_DT").ToString()
                cliLendPrepare_DB.RESULTUSER_CD = dt.Rows(0)("RESULTUSER_CD").ToString()

            End If
        Catch ex As Exception
            Throw
        Finally
            dt = Nothing
        End Try
    End Sub



    ''' <summary>
    ''' 連携処理メイン(貸出予約情報): csvFileNames(Index) を1行ずつ読み、チェックして LTI_LENDINFO・LTI_LENDPREPARE に登録し、
    ''' 全行を LTT_IMP_LOG_LENDINFO に記録する。正常・エラー・軽微の件数を返す。
    ''' </summary>
    Public Function runProc() As clsThread
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
        CST_PRD_NM, CST_FNC_NM, "【貸出予約情報】連携処理 Start")

        ' normalCnt counts ERR_FLG "0", slightCnt counts "2" and errCnt counts any other value.
        ' procCnt counts every record read, including ones that could not be parsed.
        Dim thrData As New clsThread '戻り値
        Dim normalCnt As Long = 0
        Dim errCnt As Long = 0
        Dim slightCnt As Long = 0
        Dim procCnt As Integer = 0
        Dim oneCsv As String()

        cliLTM_MNGITEMMNGSTATUS = New clsLTM_MNGITEMMNGSTATUS

        ' The nested Using blocks dispose the parser, the CSV reader, the record object and the
        ' connection in reverse order, even when an exception leaves the loop.
        Using cliXCM_DB As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            Using cliImpLogData As New clsRALMEVO_LTT_IMP_LOG_LENDINFO
                Using cliCSV As New clsCSV(Me.csvFileNames(Index))
                    Using txtFP As TextFieldParser = cliCSV.getCSV()
                        While Not txtFP.EndOfData
                            ' procCnt is incremented before reading, so the SERIAL_NO set below is
                            ' 1 for the first record. It stays tied to the record even when
                            ' parsing fails.
                            procCnt += 1
                            ' The single record object is reused for every record. Clearing it
                            ' keeps values and error flags from the previous record out of this
                            ' one.
                            cliImpLogData.clear()
                            Try
                                oneCsv = txtFP.ReadFields()
                                ' Any field count other than 35 is refused with E0026 and the
                                ' fields are not mapped. The record is then logged with whatever
                                ' clear left in it.
                                If oneCsv.Length = ENUM_CSV_CNT.V4 Then
                                    setV4Cls(oneCsv, cliImpLogData)
                                Else
                                    cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                    cliImpLogData.ERR_CD = "E0026"
                                    cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD)
                                End If
                            Catch txtEx As MalformedLineException
                                ' A record the parser cannot split is flagged E0035, and the loop
                                ' carries on with the next record.
                                cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                cliImpLogData.ERR_CD = "E0035"
                                cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD, New String() {"データの形式"})
                            End Try
                            cliImpLogData.SERIAL_NO = procCnt.ToString

                            ' Validation runs only while the record is still marked correct, so a
                            ' field-count or parse error skips it. chkCSV's Boolean result is
                            ' ignored; its outcome reaches the next line through ERR_FLG.
                            If cliImpLogData.ERR_FLG = cstERR_FLG_CORRECT Then Me.chkCSV(cliImpLogData, cliXCM_DB)
                            ' Any record not flagged cstERR_FLG_ERR is written. "A" goes to
                            ' setData_A and every other type to setData_B; whenever chkCSV runs,
                            ' it limits the type to "A" or "B".
                            If cliImpLogData.ERR_FLG <> cstERR_FLG_ERR Then
                                'データ種別 A:貸出 B:貸出予約
                                If cliImpLogData.DATATYPE = "A" Then
                                    Me.setData_A(cliXCM_DB, cliImpLogData)
                                Else
                                    Me.setData_B(cliXCM_DB, cliImpLogData)
                                End If
                            End If

                            ' Counting happens after the write, so a record whose SQL failed
                            ' inside setData_A/B is counted under the flag it ended with.
                            ' MODULE_CD is set only in the last branch here, just before the log
                            ' row for this record is written.
                            Select Case cliImpLogData.ERR_FLG
                                Case "0"
                                    normalCnt += 1
                                Case "2"
                                    slightCnt += 1
                                Case Else
                                    errCnt += 1
                                    cliImpLogData.MODULE_CD = GetType(RALMEVO030F010).Name
                            End Select

                            'DB取込ログ登録処理
                            Me.setSqlParam_MTT_IMP_LOG(cliXCM_DB, cliImpLogData)
                        End While
                    End Using
                End Using
            End Using
        End Using

        ' The summary line is written once after the whole file has been read. It is not reached
        ' if an exception ended the loop.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
        CST_PRD_NM, CST_FNC_NM, String.Format("貸出予約情報，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2}) 軽微件数({3})", procCnt, normalCnt, errCnt, slightCnt))

        ' ProcessCount equals the sum of the other three counts, because every record that reaches
        ' the Select Case falls into exactly one branch.
        thrData.NormalCount = normalCnt
        thrData.ErrorCount = errCnt
        thrData.SlightErrorCount = slightCnt
        thrData.ProcessCount = procCnt
        Return thrData
    End Function

End Class
