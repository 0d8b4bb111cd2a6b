Imports TELREMEX
''' <summary>
''' Data access for LORRIRIA_LENDITM. Its rows are picked by patient, admission history number and
''' chapter, and each row holds five lend-item kinds side by side in the RECORD, SUMMARY, OTHER1,
''' OTHER2 and OTHER3 column groups. Methods that take a clsDB run on the caller's connection and on
''' any transaction open on it. The overloads without a clsDB open and dispose their own from
''' clsSysMst.ctlConfigData.
''' </summary>
Public Class clsLORRIRIA_LENDITM
    Implements IDisposable

    ''' <summary>
    ''' No method checks this flag, so members can still be called after Dispose.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' The class has no other fields to release, so this only sets the flag.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' Calling Dispose more than once is harmless. The check passes only on the first call, and
        ' setting the flag to True again changes nothing.
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' Using blocks and explicit callers reach this public overload. It passes True to the
    ''' protected overload, then tells the runtime not to finalize the object.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' The class declares no Finalize, so SuppressFinalize has no finalizer to skip. The call
        ' keeps the usual IDisposable pattern intact, in case a finalizer is ever added.
        GC.SuppressFinalize(Me)
    End Sub

#Region " 共通基盤 "
    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報取得処理<br/>
    ''' </summary>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入退院番号</param>
    ''' <param name="iCh_No">0固定</param>
    ''' <param name="arLendItem">貸出物一覧</param>
    ''' <returns>[貸出物一覧]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItem(strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer, arLendItem As ArrayList) As ArrayList
        ' Opens a clsDB just for this call, separate from any clsDB the caller holds. The Using
        ' block disposes it even when the query throws.
        Try
            ' The connection settings come from clsSysMst.ctlConfigData. This clsDB belongs to
            ' this call alone, so a transaction the caller holds on another clsDB does not cover
            ' this read.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Returning from inside Using still disposes db. The dispose happens after the
                ' inner overload has built its list and handed it back.
                Return Me.getLendItem(db, strPatient_No, iHsp_History_No, iCh_No, arLendItem)
            End Using
        Catch ex As Exception
            ' Throw without an operand passes the same exception up with its stack trace intact.
            ' The Catch changes nothing about the failure the caller sees.
            Throw
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物一覧取得処理例<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入退院番号</param>
    ''' <param name="iCh_No">0固定</param>
    ''' <param name="arLendItem">貸出物一覧</param>
    ''' <returns>[貸出物一覧]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItem(db As clsDB, strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer, arLendItem As ArrayList) As ArrayList
        ' Builds the lend-item list for one patient. Each kind's row is found by the history and
        ' chapter values looked up for it from arLendItem. The list returned is new on every call.
        Dim arRtnLendItem As ArrayList = Nothing
        Dim iCount As Integer
        ' Here clsMTM_LENDITEM serves only as the source of the per-kind getHsp_History_No and
        ' getCh_No lookups over arLendItem. None of its other members are called in this method.
        Dim lenditem As clsMTM_LENDITEM

        ' Any exception from building the SQL, from the ten lookups or from the query reaches the
        ' Catch, which rethrows it unchanged. The Using around lenditem still disposes it on the
        ' way out.
        Try

            ' Rows are collected in this new list, not in arLendItem. The method passes arLendItem
            ' only to the lookups as their input.
            arRtnLendItem = New ArrayList()

            ' The instance is created before the Using, so all ten lookup calls below share this
            ' one object.
            lenditem = New clsMTM_LENDITEM()

            ' Using an existing variable disposes lenditem when the block ends, after all ten
            ' lookups have been made.
            Using lenditem
                ' Every setSQL, setParam, setVal and execQuery below acts on the db passed in. The
                ' query therefore runs on that connection and inside any transaction open on it.
                With db
                    ' Five UNION ALL branches turn the five lend-item kinds, which sit side by
                    ' side in one LORRIRIA_LENDITM row, into five rows of one shape. Every matching
                    ' table row therefore yields up to five result rows, including kinds that were
                    ' never lent. UNION ALL matches columns by position, not by name, so every
                    ' branch must keep the same column count and order. The union's column names
                    ' come from the first branch only. The outer join reads
                    ' LI.RECORD_ARG_STATUS_CD, which exists only because the first branch keeps
                    ' that name; the later branches' ARG_STATUS_CD alias is ignored. Renaming that
                    ' first column breaks the join to MTM_LENDITEM_ARG_STATUS.
                    .setSQL("SELECT  LI.PATIENT_NO, " & vbCrLf & _
                                 "LI.HSP_HISTORY_NO, " & vbCrLf & _
                                 "LI.CH_NO, " & vbCrLf & _
                                 "LI.LENDITEM_CD, " & vbCrLf & _
                                 "LIM.LENDITEM_NM, " & vbCrLf & _
                                 "LIM.LENDITEM_RNM, " & vbCrLf & _
                                 "LIM.UNIT_CD, " & vbCrLf & _
                                 "LI.RECEIPT_DT,  " & vbCrLf & _
                                 "LI.CNT, " & vbCrLf & _
                                 "LI.MNGSTATUS_CD, " & vbCrLf & _
                                 "LIMS.MNGSTATUS_NM, " & vbCrLf & _
                                 "LIMS.FIXED_CD1, " & vbCrLf & _
                                 "LIMS.FIXED_CD2, " & vbCrLf & _
                                 "LIKL.KEEPLCT_NM, " & vbCrLf & _
                                 "LIAS.ARG_STATUS_NM, " & vbCrLf & _
                                 "SF1.STAFF_NM AS RECIPIENT_NM, " & vbCrLf & _
                                 "LI.SUMMARY_MAKER_CD, " & vbCrLf & _
                                 "SF2.STAFF_NM AS SUMMARY_MAKER_NM, " & vbCrLf & _
                                 "LI.SUMMARY_APPROVAL_DT " & vbCrLf & _
                         "FROM  " & vbCrLf & _
                            "(  " & vbCrLf & _
                                "SELECT  " & vbCrLf & _
                                     "PATIENT_NO, " & vbCrLf & _
                                     "HSP_HISTORY_NO, " & vbCrLf & _
                                     "CH_NO, " & vbCrLf & _
                                     "@LENDITEM_CD1 AS LENDITEM_CD, " & vbCrLf & _
                                     "CASE WHEN RECORD_RECEIPT_DT IS NULL  " & vbCrLf & _
                                         "THEN ''  " & vbCrLf & _
                                            "ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & vbCrLf & _
                                            "END AS RECEIPT_DT, " & vbCrLf & _
                                     "RECORD_COUNT AS CNT, " & vbCrLf & _
                                     "RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " & vbCrLf & _
                                     "RECORD_KEEPLCT_CD AS KEEPLCT_CD, " & vbCrLf & _
                                     "RECORD_ARG_STATUS_CD, " & vbCrLf & _
                                     "RECORD_RECIPIENT_CD AS RECIPIENT_CD, " & vbCrLf & _
                                     "'' AS SUMMARY_MAKER_CD, " & vbCrLf & _
                                     "'' AS SUMMARY_APPROVAL_DT " & vbCrLf & _
                               "FROM LORRIRIA_LENDITM " & vbCrLf & _
                               "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO1 " & vbCrLf & _
                               " AND CH_NO = @CH_NO1 " & vbCrLf & _
                           "UNION ALL " & vbCrLf & _
                               "SELECT " & vbCrLf & _
                                    "PATIENT_NO, " & vbCrLf & _
                                    "HSP_HISTORY_NO, " & vbCrLf & _
                                    "CH_NO, " & vbCrLf & _
                                    "@LENDITEM_CD2 AS LENDITEM_CD, " & vbCrLf & _
                                    "CASE WHEN SUMMARY_RECEIPT_DT IS NULL  " & vbCrLf & _
                                         "THEN ''  " & vbCrLf & _
                                            "ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & vbCrLf & _
                                            "END AS RECEIPT_DT, " & vbCrLf & _
                                     "SUMMARY_COUNT AS CNT, " & vbCrLf & _
                                     "SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " & vbCrLf & _
                                     "SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " & vbCrLf & _
                                     "'' AS ARG_STATUS_CD, " & vbCrLf & _
                                     "'' AS RECIPIENT_CD, " & vbCrLf & _
                                     "SUMMARY_MAKER_CD, " & vbCrLf & _
                                     "CASE WHEN SUMMARY_APPROVAL_DT IS NULL  " & vbCrLf & _
                                         "THEN ''  " & vbCrLf & _
                                            "ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " & vbCrLf & _
                                            "END AS SUMMARY_APPROVAL_DT " & vbCrLf & _
                               "FROM LORRIRIA_LENDITM " & vbCrLf & _
                               "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO2 " & vbCrLf & _
                               " AND CH_NO = @CH_NO2 " & vbCrLf & _
                           "UNION ALL " & vbCrLf & _
                            "SELECT " & vbCrLf & _
                                "PATIENT_NO, " & vbCrLf & _
                                "HSP_HISTORY_NO, " & vbCrLf & _
                                "CH_NO, " & vbCrLf & _
                                "@LENDITEM_CD3 AS LENDITEM_CD, " & vbCrLf & _
                                "CASE WHEN OTHER1_RECEIPT_DT IS NULL  " & vbCrLf & _
                                     "THEN ''  " & vbCrLf & _
                                     "ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " & vbCrLf & _
                                     "END AS RECEIPT_DT, " & vbCrLf & _
                                "OTHER1_COUNT AS CNT, " & vbCrLf & _
                                "OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " & vbCrLf & _
                                "OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " & vbCrLf & _
                                "'' AS ARG_STATUS_CD, " & vbCrLf & _
                                "'' AS RECIPIENT_CD, " & vbCrLf & _
                                "'' AS SUMMARY_MAKER_CD, " & vbCrLf & _
                                "'' AS SUMMARY_APPROVAL_DT " & vbCrLf & _
                          "FROM LORRIRIA_LENDITM " & vbCrLf & _
                          "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO3 " & vbCrLf & _
                          " AND CH_NO = @CH_NO3 " & vbCrLf & _
                           "UNION ALL " & vbCrLf & _
                            "SELECT " & vbCrLf & _
                                "PATIENT_NO, " & vbCrLf & _
                                "HSP_HISTORY_NO, " & vbCrLf & _
                                "CH_NO, " & vbCrLf & _
                                "@LENDITEM_CD4 AS LENDITEM_CD, " & vbCrLf & _
                                "CASE WHEN OTHER2_RECEIPT_DT IS NULL  " & vbCrLf & _
                                    "THEN ''  " & vbCrLf & _
                                    "ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " & vbCrLf & _
                                    "END AS RECEIPT_DT, " & vbCrLf & _
                                "OTHER2_COUNT AS CNT, " & vbCrLf & _
                                "OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " & vbCrLf & _
                                "OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " & vbCrLf & _
                                "'' AS ARG_STATUS_CD, " & vbCrLf & _
                                "'' AS RECIPIENT_CD, " & vbCrLf & _
                                "'' AS SUMMARY_MAKER_CD, " & vbCrLf & _
                                "'' AS SUMMARY_APPROVAL_DT " & vbCrLf & _
                            "FROM LORRIRIA_LENDITM " & vbCrLf & _
                            "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO4 " & vbCrLf & _
                            " AND CH_NO = @CH_NO4 " & vbCrLf & _
                        "UNION ALL " & vbCrLf & _
                            "SELECT " & vbCrLf & _
                                "PATIENT_NO, " & vbCrLf & _
                                "HSP_HISTORY_NO, " & vbCrLf & _
                                "CH_NO, " & vbCrLf & _
                                "@LENDITEM_CD5 AS LENDITEM_CD, " & vbCrLf & _
                                "CASE WHEN OTHER3_RECEIPT_DT IS NULL  " & vbCrLf & _
                                    "THEN ''  " & vbCrLf & _
                                    "ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " & vbCrLf & _
                                    "END AS RECEIPT_DT, " & vbCrLf & _
                                "OTHER3_COUNT AS CNT, " & vbCrLf & _
                                "OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " & vbCrLf & _
                                "OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " & vbCrLf & _
                                "'' AS ARG_STATUS_CD, " & vbCrLf & _
                                "'' AS RECIPIENT_CD, " & vbCrLf & _
                                "'' AS SUMMARY_MAKER_CD, " & vbCrLf & _
                                "'' AS SUMMARY_APPROVAL_DT " & vbCrLf & _
                            "FROM LORRIRIA_LENDITM " & vbCrLf & _
                            "WHERE HSP_HISTORY_NO = @HSP_HISTORY_NO5 " & vbCrLf & _
                            " AND CH_NO = @CH_NO5 " & vbCrLf & _
                        ") LI  " & vbCrLf & _
                    "INNER JOIN MTM_LENDITEM LIM  " & vbCrLf & _
                        "ON LI.LENDITEM_CD = LIM.LENDITEM_CD " & vbCrLf & _
                    "LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS  " & vbCrLf & _
                        "ON LI.LENDITEM_CD = LIMS.LENDITEM_CD  " & vbCrLf & _
                        " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD " & vbCrLf & _
                    "LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL  " & vbCrLf & _
                        "ON LI.LENDITEM_CD = LIKL.LENDITEM_CD  " & vbCrLf & _
                        " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD " & vbCrLf & _
                    "LEFT JOIN MTM_LENDITEM_ARG_STATUS LIAS  " & vbCrLf & _
                        "ON LI.LENDITEM_CD = LIAS.LENDITEM_CD  " & vbCrLf & _
                        " AND LI.RECORD_ARG_STATUS_CD = LIAS.ARG_STATUS_CD  " & vbCrLf & _
                    "LEFT JOIN XTM_STAFF SF1  " & vbCrLf & _
                       "ON LI.RECIPIENT_CD = SF1.STAFF_CD  " & vbCrLf & _
                   "LEFT JOIN XTM_STAFF SF2  " & vbCrLf & _
                       "ON LI.SUMMARY_MAKER_CD = SF2.STAFF_CD  " & vbCrLf & _
                        "WHERE LI.PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                        " AND LIM.LENDITEM_NM IS NOT NULL", False)
                    ' Patient number is the one filter applied outside the union, after all the
                    ' joins; each branch is filtered only by its own history and chapter
                    ' parameters.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    ' The patient filter sits in the outer WHERE. A branch row of another patient
                    ' that matches its history and chapter values is joined to the masters first,
                    ' and only then dropped here.
                    .setVal("@PATIENT_NO", strPatient_No)
                    ' Kind codes 1 to 5 are bound as values, not read from the table. Code 1 goes
                    ' with CARETWO and the RECORD columns, 2 with MEDICIN and SUMMARY, 3 with
                    ' ANEST and OTHER1, 4 with TRANSFUS and OTHER2, and 5 with OTHER and OTHER3.
                    ' updLendItmMngStatus and getLendItmByLendItmCd use the same pairing, so a
                    ' change here has to be made there too.
                    .setParam("@LENDITEM_CD1", clsDB.Enum_dbType.dbNVarChar)
                    ' Code 1 is given as an Integer to a parameter declared NVarChar. The join
                    ' then compares this value with MTM_LENDITEM.LENDITEM_CD to find the master
                    ' row and its name.
                    .setVal("@LENDITEM_CD1", 1)
                    ' The parameter is declared dbInt, and the value given on the next line is the
                    ' lookup result turned to text with ToString. The same pattern holds for every
                    ' history and chapter parameter in this method.
                    .setParam("@HSP_HISTORY_NO1", clsDB.Enum_dbType.dbInt)
                    ' Each kind gets its own history and chapter values from clsMTM_LENDITEM's
                    ' lookup over arLendItem, with the passed numbers as input. The values can
                    ' differ between kinds, which is why every branch has separately named
                    ' parameters instead of one shared pair.
                    .setVal("@HSP_HISTORY_NO1", lenditem.getHsp_History_No(arLendItem, clsConst.Enum_Lenditem.MedicalRecord, iHsp_History_No).ToString)
                    ' For example, if the MedicalRecord chapter lookup returns 0, the first branch
                    ' reads only rows whose CH_NO is 0, whatever chapters the lookups give the
                    ' other four kinds.
                    .setParam("@CH_NO1", clsDB.Enum_dbType.dbInt)
                    ' The passed iCh_No is the chapter lookup's third argument, just as
                    ' iHsp_History_No is for the history lookup. The value each lookup returns for
                    ' a kind depends on what arLendItem holds.
                    .setVal("@CH_NO1", lenditem.getCh_No(arLendItem, clsConst.Enum_Lenditem.MedicalRecord, iCh_No).ToString)
                    ' Kind 2 tags the SUMMARY branch. It is the only branch that supplies real
                    ' SUMMARY_MAKER_CD and SUMMARY_APPROVAL_DT values; the other four branches
                    ' send empty strings for both.
                    .setParam("@LENDITEM_CD2", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@LENDITEM_CD2", 2)
                    .setParam("@HSP_HISTORY_NO2", clsDB.Enum_dbType.dbInt)
                    ' The Summary history comes from the same lookup called with
                    ' Enum_Lenditem.Summary. The enum member chosen here and the code 2 bound
                    ' above must describe the same kind, or the SUMMARY branch reads another
                    ' kind's history.
                    .setVal("@HSP_HISTORY_NO2", lenditem.getHsp_History_No(arLendItem, clsConst.Enum_Lenditem.Summary, iHsp_History_No).ToString)
                    .setParam("@CH_NO2", clsDB.Enum_dbType.dbInt)
                    ' The SUMMARY branch's chapter is looked up separately from its history, so
                    ' the two can come from different entries of arLendItem logic without
                    ' affecting the RECORD branch.
                    .setVal("@CH_NO2", lenditem.getCh_No(arLendItem, clsConst.Enum_Lenditem.Summary, iCh_No).ToString)
                    ' Codes 3 to 5 tag the OTHER1 to OTHER3 branches. Those branches fill
                    ' ARG_STATUS_CD, RECIPIENT_CD and both SUMMARY fields with empty strings, so
                    ' the staff joins find no name for them.
                    .setParam("@LENDITEM_CD3", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@LENDITEM_CD3", 3)
                    .setParam("@HSP_HISTORY_NO3", clsDB.Enum_dbType.dbInt)
                    ' LendItem3 is the enum member paired with code 3. If one is changed without
                    ' the other, the OTHER1 branch reads the history and chapter looked up for a
                    ' different kind.
                    .setVal("@HSP_HISTORY_NO3", lenditem.getHsp_History_No(arLendItem, clsConst.Enum_Lenditem.LendItem3, iHsp_History_No).ToString)
                    .setParam("@CH_NO3", clsDB.Enum_dbType.dbInt)
                    ' The chapter for the OTHER1 branch uses the same enum member as its history
                    ' on the line above. The two lines must change together.
                    .setVal("@CH_NO3", lenditem.getCh_No(arLendItem, clsConst.Enum_Lenditem.LendItem3, iCh_No).ToString)
                    .setParam("@LENDITEM_CD4", clsDB.Enum_dbType.dbNVarChar)
                    ' Code 4 tags the rows produced by the OTHER2 branch, so they are joined to
                    ' the master rows for that code.
                    .setVal("@LENDITEM_CD4", 4)
                    .setParam("@HSP_HISTORY_NO4", clsDB.Enum_dbType.dbInt)
                    ' The history value for the OTHER2 branch is taken from the lookup with
                    ' LendItem4, keeping the enum member paired with code 4.
                    .setVal("@HSP_HISTORY_NO4", lenditem.getHsp_History_No(arLendItem, clsConst.Enum_Lenditem.LendItem4, iHsp_History_No).ToString)
                    .setParam("@CH_NO4", clsDB.Enum_dbType.dbInt)
                    ' The chapter for the OTHER2 branch is looked up with the same enum member as
                    ' its history.
                    .setVal("@CH_NO4", lenditem.getCh_No(arLendItem, clsConst.Enum_Lenditem.LendItem4, iCh_No).ToString)
                    .setParam("@LENDITEM_CD5", clsDB.Enum_dbType.dbNVarChar)
                    ' Code 5 tags the rows produced by the OTHER3 branch.
                    .setVal("@LENDITEM_CD5", 5)
                    .setParam("@HSP_HISTORY_NO5", clsDB.Enum_dbType.dbInt)
                    ' For example, with iHsp_History_No 2, if the LendItem5 lookup returns 1, the
                    ' OTHER3 branch reads history 1 rows, while branches whose lookups return 2
                    ' read history 2 rows. All branches are then narrowed to the same patient.
                    .setVal("@HSP_HISTORY_NO5", lenditem.getHsp_History_No(arLendItem, clsConst.Enum_Lenditem.LendItem5, iHsp_History_No).ToString)
                    .setParam("@CH_NO5", clsDB.Enum_dbType.dbInt)
                    ' After this line, all sixteen parameters named in the SQL are bound: one
                    ' patient number, five kind codes, and five history and chapter pairs. Leaving
                    ' any of them out makes SQL Server reject the statement.
                    .setVal("@CH_NO5", lenditem.getCh_No(arLendItem, clsConst.Enum_Lenditem.LendItem5, iCh_No).ToString)

                    ' The INNER JOIN to MTM_LENDITEM and the LENDITEM_NM IS NOT NULL test drop any
                    ' kind whose code has no named master row. The LEFT JOINs keep the row and
                    ' leave the name NULL when a status, keep location, argument status or staff
                    ' code has no master row. Dates arrive as yyyy/mm/dd text (style 111), and a
                    ' NULL date becomes an empty string. Columns a kind does not have are empty
                    ' strings.
                    iCount = .execQuery(GetType(datLENDITM_INFO), arRtnLendItem, True)
                End With
            End Using
            ' The statement has no ORDER BY, so the order of kinds in the returned list is
            ' whatever SQL Server produces. It is not guaranteed to run from code 1 to code 5.
            Return arRtnLendItem

        Catch ex As Exception
            ' The rethrow keeps the original exception and trace. lenditem has already been
            ' disposed by its Using by the time control arrives here.
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物管理ステータス取得処理例<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入退院番号</param>
    ''' <param name="iCh_No">章番号</param>
    ''' <returns>[貸出物管理ステータス]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItmMngStatus(db As clsDB, strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer) As datLORRIRIA_LENDITM_MNGSTATUS
        ' Reads the five kinds' status codes and receipt dates of one row under update locks, so a
        ' status change can be made in the same transaction on db. Returns Nothing when no row
        ' matches.
        Dim arRtnLendItm As ArrayList = Nothing
        Dim iCount As Integer

        Try
            ' execQuery fills this list below, and its first element becomes the result.
            arRtnLendItm = New ArrayList()

            ' All statements go through the caller's db. This method never opens, commits or rolls
            ' back a transaction itself, so the caller decides how long the locks taken here are
            ' held.
            With db
                ' UPDLOCK with ROWLOCK takes update locks on the matched row, so another session
                ' cannot take the same lock before this one writes. NOWAIT makes SQL Server raise
                ' a lock timeout error at once, instead of waiting, when another session already
                ' holds the row. The locks last only as long as the transaction on db. Without an
                ' open transaction they are released when the statement ends, so they guard a
                ' read-then-update only when both run in one transaction.
                .setSQL("SELECT  PATIENT_NO, " & vbCrLf & _
                                "HSP_HISTORY_NO, " & vbCrLf & _
                                "CH_NO, " & vbCrLf & _
                                "RECORD_MNGSTATUS_CD, " & vbCrLf & _
                                "CASE WHEN RECORD_RECEIPT_DT IS NULL  " & vbCrLf & _
                                    "THEN ''  " & vbCrLf & _
                                    "ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & vbCrLf & _
                                    "END AS RECORD_RECEIPT_DT, " & vbCrLf & _
                               "SUMMARY_MNGSTATUS_CD, " & vbCrLf & _
                                "CASE WHEN SUMMARY_RECEIPT_DT IS NULL  " & vbCrLf & _
                                    "THEN ''  " & vbCrLf & _
                                    "ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & vbCrLf & _
                                    "END AS SUMMARY_RECEIPT_DT, " & vbCrLf & _
                               "OTHER1_MNGSTATUS_CD, " & vbCrLf & _
                                "CASE WHEN OTHER1_RECEIPT_DT IS NULL  " & vbCrLf & _
                                    "THEN ''  " & vbCrLf & _
                                    "ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " & vbCrLf & _
                                    "END AS OTHER1_RECEIPT_DT, " & vbCrLf & _
                               "OTHER2_MNGSTATUS_CD, " & vbCrLf & _
                                "CASE WHEN OTHER2_RECEIPT_DT IS NULL  " & vbCrLf & _
                                    "THEN ''  " & vbCrLf & _
                                    "ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " & vbCrLf & _
                                    "END AS OTHER2_RECEIPT_DT, " & vbCrLf & _
                               "OTHER3_MNGSTATUS_CD, " & vbCrLf & _
                                "CASE WHEN OTHER3_RECEIPT_DT IS NULL  " & vbCrLf & _
                                    "THEN ''  " & vbCrLf & _
                                    "ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " & vbCrLf & _
                                    "END AS OTHER3_RECEIPT_DT " & vbCrLf & _
                        "FROM LORRIRIA_LENDITM WITH(UPDLOCK,ROWLOCK,NOWAIT)  " & vbCrLf & _
                        "WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                        " AND CH_NO = @CH_NO", False)
                ' These three key parameters together name one row. It is the same key the update
                ' methods use in their WHERE clauses, so the row locked here is the row they
                ' write.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", strPatient_No)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                ' History and chapter are passed as ToString text to parameters declared dbInt.
                .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", iCh_No.ToString)

                ' Each kind's date keeps its own alias ending in _RECEIPT_DT, because all five
                ' kinds come back side by side on a single row rather than as five rows.
                iCount = .execQuery(GetType(datLORRIRIA_LENDITM_MNGSTATUS), arRtnLendItm, False)

                ' A zero count, which includes a key with no row, returns Nothing without raising
                ' an error. Callers must test for Nothing before they read status codes.
                If iCount = 0 Then
                    Return Nothing
                End If

            End With
            ' The return value is read before the Finally block runs, so clearing arRtnLendItm
            ' there does not change what the caller gets. When more than one row matches, only the
            ' first is returned.
            Return arRtnLendItm(0)
        Catch ex As Exception
            ' The rethrow includes a lock timeout raised because of NOWAIT, so the caller sees
            ' that error directly and can react to a row that is busy.
            Throw
        Finally
            ' This Finally runs on both the return path and the rethrow path. It drops only this
            ' method's own reference to the working list.
            arRtnLendItm = Nothing
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 開始終了日を取得する処理例<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="iHsp_History_No">入退院番号</param>
    ''' <returns>[開始終了日]</returns>
    '''------------------------------------------------------------------------------
    Public Function getStartEnd_Dt(db As clsDB, strPatient_No As String, iHsp_History_No As Integer, Optional ByVal iCh_No As Integer = 0) As datSTARTEND_DT
        ' Returns Nothing when the admission or chapter row does not exist.
        Dim arRtnEndStartDt As ArrayList = Nothing
        Dim iCount As Integer

        Try
            ' execQuery fills this list, and only its first element is ever returned.
            arRtnEndStartDt = New ArrayList()

            ' The queries run on the caller's db, so rows that the same transaction has already
            ' written are visible to them.
            With db
                ' Chapter 0 means the whole admission: start and end come from HSP_DT and
                ' OUT_HSP_DT in LORRIRIA_HSP. Any other number reads that chapter's START_DT and END_DT
                ' from LORRIRIA_CH. Both branches return yyyy/mm/dd text with an empty string for NULL,
                ' so a NULL OUT_HSP_DT gives END_DT as ''.
                If iCh_No = 0 Then
                    ' Only PATIENT_NO and HSP_HISTORY_NO appear in this WHERE clause, which is why
                    ' no @CH_NO is bound for chapter 0. Aliasing the columns to START_DT and
                    ' END_DT gives this branch the same column names as the chapter branch.
                    .setSQL("SELECT " & vbCrLf & _
                               "CASE WHEN HSP_DT IS NULL  " & vbCrLf & _
                                     "THEN '' " & vbCrLf & _
                                     "ELSE CONVERT(varchar, HSP_DT, 111) " & vbCrLf & _
                                     "END AS START_DT, " & vbCrLf & _
                               "CASE WHEN OUT_HSP_DT IS NULL  " & vbCrLf & _
                                     "THEN '' " & vbCrLf & _
                                     "ELSE CONVERT(varchar, OUT_HSP_DT, 111) " & vbCrLf & _
                                     "END AS END_DT " & vbCrLf & _
                            "FROM LORRIRIA_HSP " & vbCrLf & _
                            "WHERE PATIENT_NO = @PATIENT_NO " & vbCrLf & _
                            " AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                Else
                    ' This branch adds CH_NO to the key, which is why the extra parameter is bound
                    ' below only when iCh_No is positive.
                    .setSQL("SELECT " & vbCrLf & _
                               "CASE WHEN START_DT IS NULL  " & vbCrLf & _
                                     "THEN '' " & vbCrLf & _
                                     "ELSE CONVERT(varchar, START_DT, 111) " & vbCrLf & _
                                     "END AS START_DT, " & vbCrLf & _
                               "CASE WHEN END_DT IS NULL  " & vbCrLf & _
                                     "THEN '' " & vbCrLf & _
                                     "ELSE CONVERT(varchar, END_DT, 111) " & vbCrLf & _
                                     "END AS END_DT " & vbCrLf & _
                            "FROM LORRIRIA_CH " & vbCrLf & _
                            "WHERE PATIENT_NO = @PATIENT_NO " & vbCrLf & _
                            " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & vbCrLf & _
                            " AND CH_NO = @CH_NO", False)
                End If


                ' Both queries name @PATIENT_NO and @HSP_HISTORY_NO, so these two are bound
                ' whichever branch was chosen.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", strPatient_No)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                ' For example, iHsp_History_No 3 with iCh_No 0 binds two parameters and reads
                ' LORRIRIA_HSP. The same call with iCh_No 2 binds three parameters and reads
                ' LORRIRIA_CH.
                .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                ' @CH_NO is bound only for a positive chapter, which matches the LORRIRIA_CH query
                ' chosen above. Pass 0 or a positive number so that the chosen query and the bound
                ' parameters agree.
                If iCh_No > 0 Then
                    .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    .setVal("@CH_NO", iCh_No.ToString)
                End If

                ' Either table yields the same two aliased columns, so one result type serves both
                ' branches.
                iCount = .execQuery(GetType(datSTARTEND_DT), arRtnEndStartDt, True)

                ' No row, whether the admission or the chapter is missing, gives Nothing rather
                ' than an object holding empty dates.
                If iCount = 0 Then
                    Return Nothing
                End If

            End With
            ' Element 0 is typed Object. Returning it as datSTARTEND_DT relies on an implicit
            ' conversion, which Visual Basic allows only when Option Strict is Off.
            Return arRtnEndStartDt(0)
        Catch ex As Exception
            ' The rethrow keeps the original exception, including a missing-parameter error raised
            ' by the database.
            Throw
        Finally
            ' The Finally clears the local list reference. The object already chosen for return is
            ' unaffected.
            arRtnEndStartDt = Nothing
        End Try
    End Function

#End Region

#Region " 入力処理用 "

#Region " 更新処理 "

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物管理ステータスを更新する処理例<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物管理ステータス</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updLendItmMngStatus(db As clsDB, dat As datLENDITM_MNGSTATUS) As Integer
        ' Exceptions from binding or executing the statement reach the Catch and are rethrown
        ' unchanged.
        Try

            ' The statement and its bindings run on the caller's db, so the change joins any
            ' transaction open there. That includes a transaction in which getLendItmMngStatus has
            ' already locked the row.
            With db
                ' Only the status column of the kind named by dat.LENDITEM_CD changes; the other
                ' four kinds keep their status. The kind-to-column mapping matches the pairing
                ' getLendItem uses when it numbers the kinds.
                Select Case dat.LENDITEM_CD
                    ' MedicalRecord selects the RECORD status column, the kind that getLendItem
                    ' tags as code 1.
                    Case clsConst.Enum_Lenditem.MedicalRecord
                        .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                                   " RECORD_MNGSTATUS_CD = @MNGSTATUS_CD, " & vbCrLf & _
                                   " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                                   " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                                " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                                " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                                " AND CH_NO = @CH_NO", False)

                    ' Summary selects the SUMMARY status column, tagged as code 2 in getLendItem.
                    Case clsConst.Enum_Lenditem.Summary
                        .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                                    " SUMMARY_MNGSTATUS_CD = @MNGSTATUS_CD, " & vbCrLf & _
                                    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                                    " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                                " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                                " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                                " AND CH_NO = @CH_NO", False)
                    ' LendItem3 selects the OTHER1 status column, tagged as code 3.
                    Case clsConst.Enum_Lenditem.LendItem3
                        .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                                    " OTHER1_MNGSTATUS_CD = @MNGSTATUS_CD, " & vbCrLf & _
                                    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                                    " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                                " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                                " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                                " AND CH_NO = @CH_NO", False)
                    ' LendItem4 selects the OTHER2 status column, tagged as code 4.
                    Case clsConst.Enum_Lenditem.LendItem4
                        .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                                    " OTHER2_MNGSTATUS_CD = @MNGSTATUS_CD, " & vbCrLf & _
                                    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                                    " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                                " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                                " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                                " AND CH_NO = @CH_NO", False)
                    ' LendItem5 selects the OTHER3 status column, tagged as code 5. The five
                    ' statements differ only in which status column they set; the stamps and the
                    ' key are the same in each.
                    Case clsConst.Enum_Lenditem.LendItem5
                        .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                                    " OTHER3_MNGSTATUS_CD = @MNGSTATUS_CD, " & vbCrLf & _
                                    " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                                    " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                                " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                                " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                                " AND CH_NO = @CH_NO", False)
                End Select

                ' The bindings come after the Select because all five statements use the same
                ' parameter names. One set of bindings therefore serves whichever statement was
                ' chosen.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                ' History and chapter are passed as ToString text to parameters declared dbInt, as
                ' in the other update methods.
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", dat.CH_NO.ToString)
                .setParam("@MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                ' dat.MNGSTATUS_CD is the only value written to a kind's own column. The row's
                ' receipt date, count, keep location and barcode stay as stored.
                .setVal("@MNGSTATUS_CD", dat.MNGSTATUS_CD)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The user code is written exactly as dat holds it. Unlike execInsLendItemOneRec,
                ' this method has no fallback to the login ID.
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' Now is the clock of the machine running this code, not the database server's.
                .setVal("@LASTUPD_DT", Now)

                ' An UPDATE whose key matches no row is not an SQL error; it changes nothing and
                ' does not throw.
                Return .execNonQuery(False)

            End With

        Catch ex As Exception
            ' The rethrow keeps the original trace, so a database error on the update shows where
            ' it was raised.
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例１<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updLendItm1(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Each Catch rethrows, so a failed update reaches the caller as an exception rather than
        ' as a return value of 0.
        Try

            ' All bindings below go to the caller's db, and the key taken from dat picks the row.
            With db
                ' Rewrites every RECORD column of the row from dat, including empty values, so
                ' fields the caller left blank overwrite what is stored. updVarLendItm1 changes
                ' only the filled fields. The other four kinds' columns are not touched.
                .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                            " RECORD_COUNT = @RECORD_COUNT, " & vbCrLf & _
                            " RECORD_RECEIPT_DT = @RECORD_RECEIPT_DT, " & vbCrLf & _
                            " RECORD_RECIPIENT_CD = @RECORD_RECIPIENT_CD, " & vbCrLf & _
                            " RECORD_KEEPLCT_CD = @RECORD_KEEPLCT_CD, " & vbCrLf & _
                            " RECORD_ARG_STATUS_CD = @RECORD_ARG_STATUS_CD, " & vbCrLf & _
                            " RECORD_MNGSTATUS_CD = @RECORD_MNGSTATUS_CD, " & vbCrLf & _
                            " RECORD_BARCODE = @RECORD_BARCODE, " & vbCrLf & _
                            " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                            " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                        " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                        " AND CH_NO = @CH_NO", False)
                ' The WHERE key is dat's PATIENT_NO, HSP_HISTORY_NO and CH_NO. If these do not
                ' name an existing row, no kind's columns change and no error is raised.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", dat.CH_NO.ToString)
                ' RECORD_COUNT is declared dbInt while dat.COUNT is passed as is. updVarLendItm1
                ' tests the same property with String.IsNullOrEmpty, but this method binds it
                ' without any test.
                .setParam("@RECORD_COUNT", clsDB.Enum_dbType.dbInt)
                ' COUNT, RECEIPT_DT, KEEPLCT_CD and MNGSTATUS_CD are shared properties of
                ' datLORRIRIA_LENDITM. The method number alone decides which kind's columns receive
                ' them, so the caller must pick the method that matches the kind being edited.
                .setVal("@RECORD_COUNT", dat.COUNT)
                .setParam("@RECORD_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                ' The receipt date goes to a DateTime parameter straight from dat. It has no
                ' empty-value test here, unlike in updVarLendItm1.
                .setVal("@RECORD_RECEIPT_DT", dat.RECEIPT_DT)
                .setParam("@RECORD_RECIPIENT_CD", clsDB.Enum_dbType.dbNVarChar)
                ' Recipient and argument status exist only for the RECORD kind. They are read from
                ' RECORD_-named properties of dat, not from the shared ones.
                .setVal("@RECORD_RECIPIENT_CD", dat.RECORD_RECIPIENT_CD)
                .setParam("@RECORD_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                ' KEEPLCT_CD is one of the shared properties. In this method its value lands in
                ' the RECORD keep-location column.
                .setVal("@RECORD_KEEPLCT_CD", dat.KEEPLCT_CD)
                .setParam("@RECORD_ARG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@RECORD_ARG_STATUS_CD", dat.RECORD_ARG_STATUS_CD)
                .setParam("@RECORD_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The status is overwritten as well. A status set earlier by updLendItmMngStatus
                ' is replaced by whatever dat.MNGSTATUS_CD holds, even when that value is empty.
                .setVal("@RECORD_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                .setParam("@RECORD_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                ' The barcode column is filled from dat.OLD_BARCODE, the same property every
                ' updLendItm and updVarLendItm method writes to its kind's barcode.
                .setVal("@RECORD_BARCODE", dat.OLD_BARCODE)
                ' The last-update user is taken from dat, with no fallback to the login ID.
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The stamp uses the local clock at the moment of binding, not any time carried in
                ' dat.
                .setVal("@LASTUPD_DT", Now)
                ' The value from execNonQuery goes straight back to the caller. The header reads a
                ' nonzero value as success and 0 as failure.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' Both Catch blocks rethrow unchanged. Throw without an operand keeps the original
            ' stack trace, so callers see where the SQL error was raised.
            Throw
        Catch ex As Exception
            ' This Catch covers every exception other than SqlException and rethrows it the same
            ' way.
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例２<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updLendItm2(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Both Catch blocks rethrow unchanged, as in updLendItm1.
        Try

            ' The statement runs on the caller's db with the same three-part key as the other
            ' update methods.
            With db
                ' Same as updLendItm1, but for the SUMMARY columns. This kind has a maker code and
                ' an approval date in place of the recipient and argument status.
                .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                            " SUMMARY_COUNT = @SUMMARY_COUNT, " & vbCrLf & _
                            " SUMMARY_RECEIPT_DT = @SUMMARY_RECEIPT_DT, " & vbCrLf & _
                            " SUMMARY_MAKER_CD = @SUMMARY_MAKER_CD, " & vbCrLf & _
                            " SUMMARY_KEEPLCT_CD = @SUMMARY_KEEPLCT_CD, " & vbCrLf & _
                            " SUMMARY_APPROVAL_DT = @SUMMARY_APPROVAL_DT, " & vbCrLf & _
                            " SUMMARY_MNGSTATUS_CD = @SUMMARY_MNGSTATUS_CD, " & vbCrLf & _
                            " SUMMARY_BARCODE = @SUMMARY_BARCODE, " & vbCrLf & _
                            " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                            " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                        " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                        " AND CH_NO = @CH_NO", False)
                ' The key bindings match updLendItm1, so the same row is addressed whichever kind
                ' is written.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", dat.CH_NO.ToString)
                ' Here dat.COUNT lands in SUMMARY_COUNT. Passing the same dat to updLendItm1 would
                ' write that value into RECORD_COUNT instead.
                .setParam("@SUMMARY_COUNT", clsDB.Enum_dbType.dbInt)
                .setVal("@SUMMARY_COUNT", dat.COUNT)
                .setParam("@SUMMARY_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                ' The receipt date is bound without an emptiness test and replaces the stored
                ' SUMMARY receipt date.
                .setVal("@SUMMARY_RECEIPT_DT", dat.RECEIPT_DT)
                .setParam("@SUMMARY_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The shared KEEPLCT_CD property here fills the SUMMARY keep-location column.
                .setVal("@SUMMARY_KEEPLCT_CD", dat.KEEPLCT_CD)
                .setParam("@SUMMARY_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The SUMMARY status is overwritten from dat, replacing any value set earlier
                ' through updLendItmMngStatus.
                .setVal("@SUMMARY_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                .setParam("@SUMMARY_MAKER_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The maker and approval date are written even when empty, like every other field
                ' in this method.
                .setVal("@SUMMARY_MAKER_CD", dat.SUMMARY_MAKER_CD)
                .setParam("@SUMMARY_APPROVAL_DT", clsDB.Enum_dbType.dbDateTime)
                ' The approval date goes to a DateTime parameter. getLendItem later returns it as
                ' text, the same way as the receipt dates.
                .setVal("@SUMMARY_APPROVAL_DT", dat.SUMMARY_APPROVAL_DT)
                .setParam("@SUMMARY_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                ' The barcode again comes from dat.OLD_BARCODE and replaces SUMMARY_BARCODE even
                ' when the value is empty.
                .setVal("@SUMMARY_BARCODE", dat.OLD_BARCODE)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The stamp uses local time at binding, as in every update method here.
                .setVal("@LASTUPD_DT", Now)
                ' Only the SUMMARY columns and the update stamps change. The RECORD and OTHER
                ' columns of the row keep their values.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' The SqlException is rethrown with its original trace.
            Throw
        Catch ex As Exception
            ' Any other exception is rethrown the same way.
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例３<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updLendItm3(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Exceptions from binding or execution are rethrown unchanged by the Catch blocks below.
        Try

            ' The caller's db carries the statement, so the update is part of any transaction open
            ' on it.
            With db
                ' Rewrites the OTHER1 columns: count, receipt date, keep location, status and
                ' barcode. This kind has no recipient, argument status, maker or approval date.
                .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                            " OTHER1_COUNT = @OTHER1_COUNT, " & vbCrLf & _
                            " OTHER1_RECEIPT_DT = @OTHER1_RECEIPT_DT, " & vbCrLf & _
                            " OTHER1_KEEPLCT_CD = @OTHER1_KEEPLCT_CD, " & vbCrLf & _
                            " OTHER1_MNGSTATUS_CD = @OTHER1_MNGSTATUS_CD, " & vbCrLf & _
                            " OTHER1_BARCODE = @OTHER1_BARCODE, " & vbCrLf & _
                            " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                            " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                        " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                        " AND CH_NO = @CH_NO", False)
                ' The key bindings are the same as in the other update methods and pick a single
                ' row.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", dat.CH_NO.ToString)
                .setParam("@OTHER1_COUNT", clsDB.Enum_dbType.dbInt)
                ' The shared COUNT property goes to OTHER1_COUNT, bound as is to a dbInt
                ' parameter.
                .setVal("@OTHER1_COUNT", dat.COUNT)
                .setParam("@OTHER1_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                ' The receipt date from dat replaces OTHER1_RECEIPT_DT, whatever it holds.
                .setVal("@OTHER1_RECEIPT_DT", dat.RECEIPT_DT)
                .setParam("@OTHER1_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@OTHER1_KEEPLCT_CD", dat.KEEPLCT_CD)
                .setParam("@OTHER1_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The OTHER1 status is overwritten from the shared MNGSTATUS_CD property.
                .setVal("@OTHER1_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                .setParam("@OTHER1_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                ' OTHER1_BARCODE is overwritten with dat.OLD_BARCODE, whether that value is empty
                ' or not.
                .setVal("@OTHER1_BARCODE", dat.OLD_BARCODE)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The stamp is taken from the local clock.
                .setVal("@LASTUPD_DT", Now)
                ' Returns the execNonQuery value. Only the OTHER1 columns and the stamps change.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' The SqlException is rethrown with its original trace.
            Throw
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例４<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updLendItm4(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Exceptions are rethrown unchanged by the Catch blocks below.
        Try

            ' The caller's db carries the statement and any transaction open on it.
            With db
                ' Rewrites the OTHER2 columns with the same five fields as updLendItm3.
                .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                            " OTHER2_COUNT = @OTHER2_COUNT, " & vbCrLf & _
                            " OTHER2_RECEIPT_DT = @OTHER2_RECEIPT_DT, " & vbCrLf & _
                            " OTHER2_KEEPLCT_CD = @OTHER2_KEEPLCT_CD, " & vbCrLf & _
                            " OTHER2_MNGSTATUS_CD = @OTHER2_MNGSTATUS_CD, " & vbCrLf & _
                            " OTHER2_BARCODE = @OTHER2_BARCODE, " & vbCrLf & _
                            " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                            " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                        " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                        " AND CH_NO = @CH_NO", False)
                ' The key bindings pick the same row as in the other update methods.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", dat.CH_NO.ToString)
                .setParam("@OTHER2_COUNT", clsDB.Enum_dbType.dbInt)
                ' The shared COUNT property goes to OTHER2_COUNT. This method and updLendItm3 bind
                ' the same dat properties and differ only in the column prefix.
                .setVal("@OTHER2_COUNT", dat.COUNT)
                .setParam("@OTHER2_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@OTHER2_RECEIPT_DT", dat.RECEIPT_DT)
                .setParam("@OTHER2_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@OTHER2_KEEPLCT_CD", dat.KEEPLCT_CD)
                .setParam("@OTHER2_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The OTHER2 status is overwritten from dat.MNGSTATUS_CD.
                .setVal("@OTHER2_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                .setParam("@OTHER2_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                ' The OTHER2 barcode is taken from dat.OLD_BARCODE, empty or not.
                .setVal("@OTHER2_BARCODE", dat.OLD_BARCODE)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The stamp is taken from the local clock at binding.
                .setVal("@LASTUPD_DT", Now)
                ' Only the OTHER2 columns and the stamps change on the matched row.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' The SqlException is rethrown with its original trace.
            Throw
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例５<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updLendItm5(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Exceptions are rethrown unchanged by the Catch blocks below.
        Try

            ' The statement runs on the caller's db with the usual three-part key.
            With db
                ' Rewrites the OTHER3 columns with the same five fields as updLendItm3.
                .setSQL("UPDATE LORRIRIA_LENDITM SET " & vbCrLf & _
                            " OTHER3_COUNT = @OTHER3_COUNT, " & vbCrLf & _
                            " OTHER3_RECEIPT_DT = @OTHER3_RECEIPT_DT, " & vbCrLf & _
                            " OTHER3_KEEPLCT_CD = @OTHER3_KEEPLCT_CD, " & vbCrLf & _
                            " OTHER3_MNGSTATUS_CD = @OTHER3_MNGSTATUS_CD, " & vbCrLf & _
                            " OTHER3_BARCODE = @OTHER3_BARCODE, " & vbCrLf & _
                            " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & vbCrLf & _
                            " LASTUPD_DT = @LASTUPD_DT " & vbCrLf & _
                        " WHERE PATIENT_NO = @PATIENT_NO  " & vbCrLf & _
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO  " & vbCrLf & _
                        " AND CH_NO = @CH_NO", False)
                ' The key bindings match the other update methods.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@CH_NO", dat.CH_NO.ToString)
                .setParam("@OTHER3_COUNT", clsDB.Enum_dbType.dbInt)
                ' The shared COUNT property goes to OTHER3_COUNT. A caller editing OTHER3 must
                ' call this method and not updLendItm3 or updLendItm4, which read the same
                ' properties.
                .setVal("@OTHER3_COUNT", dat.COUNT)
                .setParam("@OTHER3_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@OTHER3_RECEIPT_DT", dat.RECEIPT_DT)
                .setParam("@OTHER3_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@OTHER3_KEEPLCT_CD", dat.KEEPLCT_CD)
                .setParam("@OTHER3_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The OTHER3 status is overwritten from dat.MNGSTATUS_CD.
                .setVal("@OTHER3_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                .setParam("@OTHER3_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                ' The OTHER3 barcode is taken from dat.OLD_BARCODE, empty or not.
                .setVal("@OTHER3_BARCODE", dat.OLD_BARCODE)
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The stamp is taken from the local clock at binding.
                .setVal("@LASTUPD_DT", Now)
                ' Only the OTHER3 columns and the stamps change on the matched row.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' The SqlException is rethrown with its original trace.
            Throw
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例１<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updVarLendItm1(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Any exception while building, binding or running the statement is rethrown unchanged.
        Try
            ' strSQL is built up one clause at a time. The finished text decides which parameters
            ' must be bound below.
            Dim strSQL As String
            With db

                'SQL生成
                strSQL = "UPDATE LORRIRIA_LENDITM SET"
                ' Each optional field adds its SET clause only when the field is neither Nothing
                ' nor empty, so these methods cannot clear a column: a blank field leaves the
                ' stored value as it is. Every optional clause ends with a comma because the fixed
                ' LASTUPDUSER_CD and LASTUPD_DT clauses always follow. With no optional field
                ' filled, only the update stamps change.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    ' For example, with only COUNT and MNGSTATUS_CD filled, the finished statement
                    ' sets RECORD_COUNT, RECORD_MNGSTATUS_CD, LASTUPDUSER_CD and LASTUPD_DT, in
                    ' that order. It then picks the row by patient, history and chapter, so the
                    ' other RECORD columns keep their stored values.
                    strSQL += " " & vbCrLf & " RECORD_COUNT = @RECORD_COUNT,"
                End If
                ' For example, RECEIPT_DT of "" adds no clause here, so the stored
                ' RECORD_RECEIPT_DT stays as it is.
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    strSQL += " " & vbCrLf & " RECORD_RECEIPT_DT = @RECORD_RECEIPT_DT,"
                End If
                ' The shared KEEPLCT_CD property feeds the RECORD keep location only when it is
                ' filled.
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    strSQL += " " & vbCrLf & " RECORD_KEEPLCT_CD = @RECORD_KEEPLCT_CD,"
                End If
                ' A filled MNGSTATUS_CD changes the RECORD status. An empty one keeps any status
                ' set earlier by updLendItmMngStatus.
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    strSQL += " " & vbCrLf & " RECORD_MNGSTATUS_CD = @RECORD_MNGSTATUS_CD,"
                End If
                ' RECORD_ARG_STATUS_CD and RECORD_RECIPIENT_CD are read only by the RECORD
                ' version. The other kinds' variable updates never look at them.
                If Not (String.IsNullOrEmpty(dat.RECORD_ARG_STATUS_CD)) Then
                    strSQL += " " & vbCrLf & " RECORD_ARG_STATUS_CD = @RECORD_ARG_STATUS_CD,"
                End If
                ' The recipient code joins the SET list only when it is filled.
                If Not (String.IsNullOrEmpty(dat.RECORD_RECIPIENT_CD)) Then
                    strSQL += " " & vbCrLf & " RECORD_RECIPIENT_CD = @RECORD_RECIPIENT_CD,"
                End If
                ' The barcode comes from OLD_BARCODE here too, and it is written only when filled.
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    strSQL += " " & vbCrLf & " RECORD_BARCODE = @RECORD_BARCODE,"
                End If
                ' The update stamps are always written, and the row is always picked by patient,
                ' history and chapter, whatever optional fields were set.
                strSQL += " " & vbCrLf & " LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
                          " " & vbCrLf & " LASTUPD_DT = @LASTUPD_DT" & _
                          " " & vbCrLf & "WHERE PATIENT_NO = @PATIENT_NO " & _
                          " " & vbCrLf & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                          " " & vbCrLf & "AND CH_NO = @CH_NO"
                ' The SQL is handed to db only once it is complete, and the parameters are then
                ' bound against this text.
                .setSQL(strSQL, False)
                ' The patient number is bound unconditionally, because the WHERE clause always
                ' names it.
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                ' All three key values are bound every time, whatever optional fields are set.
                .setVal("@CH_NO", dat.CH_NO.ToString)
                ' Each test here must stay paired with the matching test that built the SET list.
                ' A SET clause that refers to a parameter never bound makes SQL Server reject the
                ' statement. Binding order differs from the SET order, which does not matter
                ' because parameters are matched by name.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    ' COUNT goes in as is to a dbInt parameter. It is guarded by the same string
                    ' test that added its SET clause.
                    .setParam("@RECORD_COUNT", clsDB.Enum_dbType.dbInt)
                    .setVal("@RECORD_COUNT", dat.COUNT)
                End If
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    ' The receipt date is bound only when its SET clause was added above.
                    .setParam("@RECORD_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                    .setVal("@RECORD_RECEIPT_DT", dat.RECEIPT_DT)
                End If
                If Not (String.IsNullOrEmpty(dat.RECORD_RECIPIENT_CD)) Then
                    ' The recipient binding mirrors the recipient test in the SET list.
                    .setParam("@RECORD_RECIPIENT_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@RECORD_RECIPIENT_CD", dat.RECORD_RECIPIENT_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    ' The keep-location binding mirrors its SET test.
                    .setParam("@RECORD_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@RECORD_KEEPLCT_CD", dat.KEEPLCT_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.RECORD_ARG_STATUS_CD)) Then
                    ' The argument-status binding mirrors its SET test.
                    .setParam("@RECORD_ARG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@RECORD_ARG_STATUS_CD", dat.RECORD_ARG_STATUS_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    ' The status binding mirrors its SET test.
                    .setParam("@RECORD_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@RECORD_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    ' The barcode binding mirrors its SET test on OLD_BARCODE.
                    .setParam("@RECORD_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@RECORD_BARCODE", dat.OLD_BARCODE)
                End If
                ' The stamp parameters are bound every time, matching the fixed clauses at the end
                ' of strSQL.
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The time comes from the local clock, not from dat.
                .setVal("@LASTUPD_DT", Now)
                ' Even with no optional field filled, the statement still runs and rewrites the
                ' stamps on a matching row.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' The SqlException is rethrown with its original trace.
            Throw
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例２<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updVarLendItm2(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Exceptions are rethrown unchanged by the Catch blocks below.
        Try
            ' The clauses in strSQL decide which of the SUMMARY parameters must be bound below.
            Dim strSQL As String
            With db

                'SQL生成
                strSQL = "UPDATE LORRIRIA_LENDITM SET"
                ' SUMMARY version of updVarLendItm1. It also sets maker code and approval date,
                ' each only when given.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    ' This is the same test on dat.COUNT as in the RECORD version. Here a filled
                    ' count lands in SUMMARY_COUNT.
                    strSQL += " " & vbCrLf & " SUMMARY_COUNT = @SUMMARY_COUNT,"
                End If
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    ' A filled receipt date replaces SUMMARY_RECEIPT_DT, and an empty one leaves
                    ' it unchanged.
                    strSQL += " " & vbCrLf & " SUMMARY_RECEIPT_DT = @SUMMARY_RECEIPT_DT,"
                End If
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    ' The keep location is set only when KEEPLCT_CD is filled.
                    strSQL += " " & vbCrLf & " SUMMARY_KEEPLCT_CD = @SUMMARY_KEEPLCT_CD,"
                End If
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    ' The status is set only when MNGSTATUS_CD is filled.
                    strSQL += " " & vbCrLf & " SUMMARY_MNGSTATUS_CD = @SUMMARY_MNGSTATUS_CD,"
                End If
                ' SUMMARY_MAKER_CD joins the SET list only when it is given. An empty maker leaves
                ' the stored maker in place.
                If Not (String.IsNullOrEmpty(dat.SUMMARY_MAKER_CD)) Then
                    strSQL += " " & vbCrLf & " SUMMARY_MAKER_CD = @SUMMARY_MAKER_CD,"
                End If
                ' An empty approval date leaves the stored date in place; this method cannot reset
                ' it to NULL.
                If Not (String.IsNullOrEmpty(dat.SUMMARY_APPROVAL_DT)) Then
                    strSQL += " " & vbCrLf & " SUMMARY_APPROVAL_DT = @SUMMARY_APPROVAL_DT,"
                End If
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    ' The barcode comes from OLD_BARCODE and is written only when filled.
                    strSQL += " " & vbCrLf & " SUMMARY_BARCODE = @SUMMARY_BARCODE,"
                End If
                ' The stamps and the key close every version of this statement, so the SET list
                ' always ends with LASTUPD_DT and never with a trailing comma.
                strSQL += " " & vbCrLf & " LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
                          " " & vbCrLf & " LASTUPD_DT = @LASTUPD_DT" & _
                          " " & vbCrLf & "WHERE PATIENT_NO = @PATIENT_NO " & _
                          " " & vbCrLf & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                          " " & vbCrLf & "AND CH_NO = @CH_NO"
                ' The complete text is set on the caller's db before any parameter is bound.
                .setSQL(strSQL, False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                ' The key values are bound unconditionally, because the WHERE clause always names
                ' them.
                .setVal("@CH_NO", dat.CH_NO.ToString)
                ' Each optional binding below repeats the matching SET test, so the parameters
                ' bound always match those named.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    .setParam("@SUMMARY_COUNT", clsDB.Enum_dbType.dbInt)
                    .setVal("@SUMMARY_COUNT", dat.COUNT)
                End If
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    .setParam("@SUMMARY_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                    .setVal("@SUMMARY_RECEIPT_DT", dat.RECEIPT_DT)
                End If
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    .setParam("@SUMMARY_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@SUMMARY_KEEPLCT_CD", dat.KEEPLCT_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    .setParam("@SUMMARY_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@SUMMARY_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                End If
                ' The maker binding is guarded by the same test as its SET clause above.
                If Not (String.IsNullOrEmpty(dat.SUMMARY_MAKER_CD)) Then
                    .setParam("@SUMMARY_MAKER_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@SUMMARY_MAKER_CD", dat.SUMMARY_MAKER_CD)
                End If
                ' The approval date binding is guarded by the same test as its SET clause. The two
                ' must stay in step.
                If Not (String.IsNullOrEmpty(dat.SUMMARY_APPROVAL_DT)) Then
                    .setParam("@SUMMARY_APPROVAL_DT", clsDB.Enum_dbType.dbDateTime)
                    .setVal("@SUMMARY_APPROVAL_DT", dat.SUMMARY_APPROVAL_DT)
                End If
                ' The barcode binding mirrors the OLD_BARCODE test above.
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    .setParam("@SUMMARY_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@SUMMARY_BARCODE", dat.OLD_BARCODE)
                End If
                ' The stamp parameters are always bound.
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)
                ' For example, a dat with only SUMMARY_MAKER_CD filled updates SUMMARY_MAKER_CD,
                ' LASTUPDUSER_CD and LASTUPD_DT, and nothing else.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' The SqlException is rethrown with its original trace.
            Throw
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例３<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updVarLendItm3(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Exceptions are rethrown unchanged by the Catch blocks below.
        Try
            Dim strSQL As String
            With db

                'SQL生成
                strSQL = "UPDATE LORRIRIA_LENDITM SET"
                ' OTHER1 version: count, receipt date, keep location, status and barcode, each
                ' only when given.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    ' A filled count lands in OTHER1_COUNT.
                    strSQL += " " & vbCrLf & " OTHER1_COUNT = @OTHER1_COUNT,"
                End If
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    strSQL += " " & vbCrLf & " OTHER1_RECEIPT_DT = @OTHER1_RECEIPT_DT,"
                End If
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    strSQL += " " & vbCrLf & " OTHER1_KEEPLCT_CD = @OTHER1_KEEPLCT_CD,"
                End If
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    strSQL += " " & vbCrLf & " OTHER1_MNGSTATUS_CD = @OTHER1_MNGSTATUS_CD,"
                End If
                ' OTHER1 has no recipient, argument status, maker or approval fields. Those dat
                ' properties are therefore never read here, even when they are filled.
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    strSQL += " " & vbCrLf & " OTHER1_BARCODE = @OTHER1_BARCODE,"
                End If
                ' The fixed stamp clauses follow the optional ones, so every comma added above is
                ' followed by another clause.
                strSQL += " " & vbCrLf & " LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
                          " " & vbCrLf & " LASTUPD_DT = @LASTUPD_DT" & _
                          " " & vbCrLf & "WHERE PATIENT_NO = @PATIENT_NO " & _
                          " " & vbCrLf & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                          " " & vbCrLf & "AND CH_NO = @CH_NO"
                ' The finished text is set on the caller's db.
                .setSQL(strSQL, False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                ' The key values are bound every time, whatever optional fields are set.
                .setVal("@CH_NO", dat.CH_NO.ToString)
                ' Each optional binding below matches the test that added its SET clause.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    .setParam("@OTHER1_COUNT", clsDB.Enum_dbType.dbInt)
                    .setVal("@OTHER1_COUNT", dat.COUNT)
                End If
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    .setParam("@OTHER1_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                    .setVal("@OTHER1_RECEIPT_DT", dat.RECEIPT_DT)
                End If
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    .setParam("@OTHER1_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@OTHER1_KEEPLCT_CD", dat.KEEPLCT_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    .setParam("@OTHER1_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@OTHER1_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                End If
                ' The barcode binding mirrors its SET test on OLD_BARCODE.
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    .setParam("@OTHER1_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@OTHER1_BARCODE", dat.OLD_BARCODE)
                End If
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                ' The stamp time comes from the local clock.
                .setVal("@LASTUPD_DT", Now)
                ' With no optional field filled, only the stamps of the matching row change.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' The SqlException is rethrown with its original trace.
            Throw
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例４<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updVarLendItm4(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Exceptions are rethrown unchanged by the Catch blocks below.
        Try
            Dim strSQL As String
            With db

                'SQL生成
                strSQL = "UPDATE LORRIRIA_LENDITM SET"
                ' OTHER2 version with the same optional fields as updVarLendItm3.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    ' A filled count lands in OTHER2_COUNT. The test is the same one every
                    ' variable update applies to COUNT.
                    strSQL += " " & vbCrLf & " OTHER2_COUNT = @OTHER2_COUNT,"
                End If
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    strSQL += " " & vbCrLf & " OTHER2_RECEIPT_DT = @OTHER2_RECEIPT_DT,"
                End If
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    strSQL += " " & vbCrLf & " OTHER2_KEEPLCT_CD = @OTHER2_KEEPLCT_CD,"
                End If
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    strSQL += " " & vbCrLf & " OTHER2_MNGSTATUS_CD = @OTHER2_MNGSTATUS_CD,"
                End If
                ' The barcode is written to OTHER2_BARCODE only when OLD_BARCODE is filled.
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    strSQL += " " & vbCrLf & " OTHER2_BARCODE = @OTHER2_BARCODE,"
                End If
                ' The stamps and the key close the statement, as in every variable update.
                strSQL += " " & vbCrLf & " LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
                          " " & vbCrLf & " LASTUPD_DT = @LASTUPD_DT" & _
                          " " & vbCrLf & "WHERE PATIENT_NO = @PATIENT_NO " & _
                          " " & vbCrLf & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                          " " & vbCrLf & "AND CH_NO = @CH_NO"
                ' The finished text is set on the caller's db.
                .setSQL(strSQL, False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                ' The key values are bound every time.
                .setVal("@CH_NO", dat.CH_NO.ToString)
                ' The optional bindings below repeat the SET tests above, one for one.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    .setParam("@OTHER2_COUNT", clsDB.Enum_dbType.dbInt)
                    .setVal("@OTHER2_COUNT", dat.COUNT)
                End If
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    .setParam("@OTHER2_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                    .setVal("@OTHER2_RECEIPT_DT", dat.RECEIPT_DT)
                End If
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    .setParam("@OTHER2_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@OTHER2_KEEPLCT_CD", dat.KEEPLCT_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    .setParam("@OTHER2_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@OTHER2_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    .setParam("@OTHER2_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@OTHER2_BARCODE", dat.OLD_BARCODE)
                End If
                ' The stamp parameters are always bound.
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)
                ' Only the filled OTHER2 fields and the stamps change on the matching row.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' The SqlException is rethrown with its original trace.
            Throw
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 項目を更新する処理例５<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="dat">貸出物情報</param>
    ''' <returns> 戻り値 : 0以外:成功, 0:失敗</returns>
    '''------------------------------------------------------------------------------
    Public Function updVarLendItm5(db As clsDB, dat As datLORRIRIA_LENDITM) As Integer
        ' Exceptions are rethrown unchanged by the Catch blocks below.
        Try
            Dim strSQL As String
            With db

                'SQL生成
                strSQL = "UPDATE LORRIRIA_LENDITM SET"
                ' OTHER3 version with the same optional fields as updVarLendItm3.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    ' A filled count lands in OTHER3_COUNT.
                    strSQL += " " & vbCrLf & " OTHER3_COUNT = @OTHER3_COUNT,"
                End If
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    strSQL += " " & vbCrLf & " OTHER3_RECEIPT_DT = @OTHER3_RECEIPT_DT,"
                End If
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    strSQL += " " & vbCrLf & " OTHER3_KEEPLCT_CD = @OTHER3_KEEPLCT_CD,"
                End If
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    strSQL += " " & vbCrLf & " OTHER3_MNGSTATUS_CD = @OTHER3_MNGSTATUS_CD,"
                End If
                ' The barcode is written to OTHER3_BARCODE only when OLD_BARCODE is filled.
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    strSQL += " " & vbCrLf & " OTHER3_BARCODE = @OTHER3_BARCODE,"
                End If
                ' The stamps and the key close the statement.
                strSQL += " " & vbCrLf & " LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
                          " " & vbCrLf & " LASTUPD_DT = @LASTUPD_DT" & _
                          " " & vbCrLf & "WHERE PATIENT_NO = @PATIENT_NO " & _
                          " " & vbCrLf & "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                          " " & vbCrLf & "AND CH_NO = @CH_NO"
                ' The finished text is set on the caller's db.
                .setSQL(strSQL, False)
                .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@PATIENT_NO", dat.PATIENT_NO)
                .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                .setVal("@HSP_HISTORY_NO", dat.HSP_HISTORY_NO.ToString)
                .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                ' The key values are bound every time.
                .setVal("@CH_NO", dat.CH_NO.ToString)
                ' The optional bindings below repeat the SET tests above, one for one.
                If Not (String.IsNullOrEmpty(dat.COUNT)) Then
                    .setParam("@OTHER3_COUNT", clsDB.Enum_dbType.dbInt)
                    .setVal("@OTHER3_COUNT", dat.COUNT)
                End If
                If Not (String.IsNullOrEmpty(dat.RECEIPT_DT)) Then
                    .setParam("@OTHER3_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
                    .setVal("@OTHER3_RECEIPT_DT", dat.RECEIPT_DT)
                End If
                If Not (String.IsNullOrEmpty(dat.KEEPLCT_CD)) Then
                    .setParam("@OTHER3_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@OTHER3_KEEPLCT_CD", dat.KEEPLCT_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.MNGSTATUS_CD)) Then
                    .setParam("@OTHER3_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@OTHER3_MNGSTATUS_CD", dat.MNGSTATUS_CD)
                End If
                If Not (String.IsNullOrEmpty(dat.OLD_BARCODE)) Then
                    .setParam("@OTHER3_BARCODE", clsDB.Enum_dbType.dbNVarChar)
                    .setVal("@OTHER3_BARCODE", dat.OLD_BARCODE)
                End If
                ' The stamp parameters are always bound.
                .setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setVal("@LASTUPDUSER_CD", dat.LASTUPDUSER_CD)
                .setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
                .setVal("@LASTUPD_DT", Now)
                ' Only the filled OTHER3 fields and the stamps change on the matching row.
                Return .execNonQuery(False)
            End With

        Catch ex As SqlClient.SqlException
            ' The SqlException is rethrown with its original trace.
            Throw
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Reads one patient, admission and chapter and returns the kinds as a Hashtable keyed by
    ''' LENDITEM_CD. The codes are '1' to '5', paired with RECORD, SUMMARY, OTHER1, OTHER2 and
    ''' OTHER3 as in getLendItem. No master tables are joined, so every kind is present even without
    ''' a master row, and no names are filled in. This method opens and disposes its own clsDB.
    ''' </summary>
    Public Function getLendItmByLendItmCd(strPatient_No As String, iHsp_History_No As Integer, iCh_No As Integer) As Hashtable
        ' This list receives the query result before the result is turned into the Hashtable.
        Dim arLendItems As ArrayList = Nothing
        ' Keyed by each row's LENDITEM_CD, this Hashtable is the object returned.
        Dim htbLendItms As Hashtable = Nothing
        Dim iCount As Integer
        ' Each list element is cast to this type in the loop so that its LENDITEM_CD can be read.
        Dim lndTemp As datLORRIRIA_LENDITM_ByLendItmCd
        Dim ix As Integer

        Try
            arLendItems = New ArrayList()
            htbLendItms = New Hashtable()

            ' This clsDB is separate from any clsDB the caller holds. It is disposed when the
            ' Using ends, before the Hashtable is built.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    ' Unlike getLendItem, the kind codes here are string literals in the SQL, and
                    ' every branch uses the same key parameters. One matching table row therefore
                    ' yields exactly five result rows.
                    .setSQL("SELECT  PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & vbCrLf & _
                                      "'1' AS LENDITEM_CD, " & vbCrLf & _
                                     "CASE WHEN RECORD_RECEIPT_DT IS NULL  " & vbCrLf & _
                                         "THEN ''  " & vbCrLf & _
                                         "ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " & vbCrLf & _
                                     "END AS RECEIPT_DT,  " & vbCrLf & _
                                    "RECORD_COUNT AS CNT,  " & vbCrLf & _
                                     "RECORD_MNGSTATUS_CD AS MNGSTATUS_CD,  " & vbCrLf & _
                                     "RECORD_KEEPLCT_CD AS KEEPLCT_CD,  " & vbCrLf & _
                                     "RECORD_ARG_STATUS_CD AS ARG_STATUS_CD,  " & vbCrLf & _
                                     "RECORD_RECIPIENT_CD AS RECIPIENT_CD,  " & vbCrLf & _
                                     "'' AS SUMMARY_MAKER_CD,  " & vbCrLf & _
                                     "'' AS SUMMARY_APPROVAL_DT  " & vbCrLf & _
                                "FROM LORRIRIA_LENDITM  " & vbCrLf & _
                                "WHERE PATIENT_NO = @PATIENT_NO " & vbCrLf & _
                                " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & vbCrLf & _
                                " AND CH_NO = @CH_NO" & vbCrLf & _
                             " UNION ALL " & vbCrLf & _
                                  "SELECT   PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & vbCrLf & _
                                       "'2' AS LENDITEM_CD, " & vbCrLf & _
                                      "CASE WHEN SUMMARY_RECEIPT_DT IS NULL  " & vbCrLf & _
                                          "THEN ''  " & vbCrLf & _
                                          "ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " & vbCrLf & _
                                      "END AS RECEIPT_DT,  " & vbCrLf & _
                                      "SUMMARY_COUNT AS CNT,  " & vbCrLf & _
                                      "SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD,  " & vbCrLf & _
                                      "SUMMARY_KEEPLCT_CD AS KEEPLCT_CD,  " & vbCrLf & _
                                      "'' AS ARG_STATUS_CD,  " & vbCrLf & _
                                      "'' AS RECIPIENT_CD,  " & vbCrLf & _
                                      "SUMMARY_MAKER_CD,  " & vbCrLf & _
                                      "CASE WHEN SUMMARY_APPROVAL_DT IS NULL  " & vbCrLf & _
                                          "THEN ''  " & vbCrLf & _
                                          "ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111)  " & vbCrLf & _
                                      "END AS SUMMARY_APPROVAL_DT  " & vbCrLf & _
                               "FROM LORRIRIA_LENDITM  " & vbCrLf & _
                               "WHERE PATIENT_NO = @PATIENT_NO " & vbCrLf & _
                                " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & vbCrLf & _
                                " AND CH_NO = @CH_NO" & vbCrLf & _
                            " UNION ALL " & vbCrLf & _
                                 "SELECT   PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & vbCrLf & _
                                       "'3' AS LENDITEM_CD, " & vbCrLf & _
                                       "CASE WHEN OTHER1_RECEIPT_DT IS NULL  " & vbCrLf & _
                                           "THEN ''  " & vbCrLf & _
                                           "ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " & vbCrLf & _
                                       "END AS RECEIPT_DT,  " & vbCrLf & _
                                       "OTHER1_COUNT AS CNT,  " & vbCrLf & _
                                       "OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD,  " & vbCrLf & _
                                       "OTHER1_KEEPLCT_CD AS KEEPLCT_CD,  " & vbCrLf & _
                                       "'' AS ARG_STATUS_CD,  " & vbCrLf & _
                                       "'' AS RECIPIENT_CD,  " & vbCrLf & _
                                       "'' AS SUMMARY_MAKER_CD,  " & vbCrLf & _
                                       "'' AS SUMMARY_APPROVAL_DT  " & vbCrLf & _
                                 "FROM LORRIRIA_LENDITM  " & vbCrLf & _
                                 "WHERE PATIENT_NO = @PATIENT_NO " & vbCrLf & _
                                " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & vbCrLf & _
                                " AND CH_NO = @CH_NO" & vbCrLf & _
                             " UNION ALL " & vbCrLf & _
                                  "SELECT   PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & vbCrLf & _
                                        "'4' AS LENDITEM_CD, " & vbCrLf & _
                                         "CASE WHEN OTHER2_RECEIPT_DT IS NULL  " & vbCrLf & _
                                             "THEN ''  " & vbCrLf & _
                                             "ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " & vbCrLf & _
                                         "END AS RECEIPT_DT,  " & vbCrLf & _
                                         "OTHER2_COUNT AS CNT,  " & vbCrLf & _
                                         "OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD,  " & vbCrLf & _
                                         "OTHER2_KEEPLCT_CD AS KEEPLCT_CD,  " & vbCrLf & _
                                         "'' AS ARG_STATUS_CD,  " & vbCrLf & _
                                         "'' AS RECIPIENT_CD,  " & vbCrLf & _
                                         "'' AS SUMMARY_MAKER_CD,  " & vbCrLf & _
                                         "'' AS SUMMARY_APPROVAL_DT  " & vbCrLf & _
                                     "FROM LORRIRIA_LENDITM  " & vbCrLf & _
                                     "WHERE PATIENT_NO = @PATIENT_NO " & vbCrLf & _
                                     " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & vbCrLf & _
                                     " AND CH_NO = @CH_NO" & vbCrLf & _
                                 " UNION ALL " & vbCrLf & _
                                    "SELECT  PATIENT_NO, HSP_HISTORY_NO, CH_NO, " & vbCrLf & _
                                         "'5' AS LENDITEM_CD, " & vbCrLf & _
                                         "CASE WHEN OTHER3_RECEIPT_DT IS NULL  " & vbCrLf & _
                                             "THEN ''  " & vbCrLf & _
                                             "ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " & vbCrLf & _
                                         "END AS RECEIPT_DT,  " & vbCrLf & _
                                         "OTHER3_COUNT AS CNT,  " & vbCrLf & _
                                         "OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD,  " & vbCrLf & _
                                         "OTHER3_KEEPLCT_CD AS KEEPLCT_CD,  " & vbCrLf & _
                                         "'' AS ARG_STATUS_CD,  " & vbCrLf & _
                                         "'' AS RECIPIENT_CD,  " & vbCrLf & _
                                         "'' AS SUMMARY_MAKER_CD,  " & vbCrLf & _
                                         "'' AS SUMMARY_APPROVAL_DT  " & vbCrLf & _
                                     "FROM LORRIRIA_LENDITM  " & vbCrLf & _
                                     "WHERE PATIENT_NO = @PATIENT_NO " & vbCrLf & _
                                     " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & vbCrLf & _
                                     " AND CH_NO = @CH_NO", False)

                    ' All five branches share these three parameters, since every branch reads the
                    ' same row.
                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    ' The patient number binds once but is used in all five WHERE clauses.
                    .setVal("@PATIENT_NO", strPatient_No)
                    .setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                    ' The history number goes in as ToString text.
                    .setVal("@HSP_HISTORY_NO", iHsp_History_No.ToString)
                    .setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                    ' The chapter number goes in as ToString text.
                    .setVal("@CH_NO", iCh_No.ToString)

                    ' iCount decides below whether the list is walked at all.
                    iCount = .execQuery(GetType(datLORRIRIA_LENDITM_ByLendItmCd), arLendItems, False)
                End With
            End Using

            ' With no rows the empty Hashtable is returned, never Nothing.
            If iCount > 0 Then
                ' Every returned row is walked. With one matching table row, that is five passes,
                ' one per code.
                For ix = 0 To arLendItems.Count - 1

                    ' CType raises InvalidCastException if an element is not
                    ' datLORRIRIA_LENDITM_ByLendItmCd, the type execQuery was asked for.
                    lndTemp = CType(arLendItems(ix), datLORRIRIA_LENDITM_ByLendItmCd)
                    ' Only the first row for each code is kept. A later row with the same code is
                    ' skipped, because Hashtable.Add throws on a duplicate key.
                    If Not (htbLendItms.Contains(lndTemp.LENDITEM_CD)) Then
                        ' Hashtable compares keys with Equals, so a lookup must use a key of the
                        ' same type as the stored LENDITEM_CD values; a String "1" and an Integer
                        ' 1 are different keys. For example, one matching row gives five entries
                        ' with keys '1' to '5'.
                        htbLendItms.Add(lndTemp.LENDITEM_CD, lndTemp)
                    End If

                Next

            End If

            ' The Hashtable is returned after the connection has already been disposed.
            Return htbLendItms
        Catch ex As Exception
            ' The rethrow keeps the original exception. The Finally below still runs.
            Throw
        Finally
            ' This clears only the working list; the Hashtable handed back is a separate object
            ' and is unaffected.
            arLendItems = Nothing
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報を取得する<br/>
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>[貸出物情報]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemPatient(pPatientNo As String) As ArrayList
        Try
            ' A private clsDB serves this one read and is disposed after the inner overload
            ' returns.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Nothing from a blank number passes straight through to the caller.
                Return Me.getLendItemPatient(db, pPatientNo)
            End Using
        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報を取得する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>[貸出物情報]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemPatient(db As clsDB,
                                       pPatientNo As String) As ArrayList

        ' Returns every row of the patient across all admissions and chapters, ordered by history
        ' number and then chapter.
        Dim aryRet As ArrayList = Nothing
        Dim lngCount As Long = 0

        ' A database error is rethrown below. A blank number returns early, before any SQL is set
        ' on db.
        Try
            'リストインスタンス生成
            aryRet = New ArrayList()

            '必須パラメータがNullの場合、Nothingで返す
            If String.IsNullOrWhiteSpace(pPatientNo) Then
                ' A blank or whitespace-only number returns Nothing instead of an empty list.
                ' Callers have to test for Nothing as well as for Count = 0.
                Return Nothing
            End If

            '貸出物情報取得
            db.setSQL("SELECT " &
                            "PATIENT_NO, " &
                            "HSP_HISTORY_NO, " &
                            "CH_NO, " &
                            "RECORD_COUNT, " &
                            "RECORD_RECEIPT_DT, " &
                            "RECORD_RECIPIENT_CD, " &
                            "RECORD_KEEPLCT_CD, " &
                            "RECORD_ARG_STATUS_CD, " &
                            "RECORD_MNGSTATUS_CD, " &
                            "RECORD_BARCODE, " &
                            "SUMMARY_COUNT, " &
                            "SUMMARY_RECEIPT_DT, " &
                            "SUMMARY_KEEPLCT_CD, " &
                            "SUMMARY_MAKER_CD, " &
                            "SUMMARY_MNGSTATUS_CD, " &
                            "SUMMARY_BARCODE, " &
                            "OTHER1_COUNT, " &
                            "OTHER1_RECEIPT_DT, " &
                            "OTHER1_KEEPLCT_CD, " &
                            "OTHER1_MNGSTATUS_CD, " &
                            "OTHER1_BARCODE, " &
                            "OTHER2_COUNT, " &
                            "OTHER2_RECEIPT_DT, " &
                            "OTHER2_KEEPLCT_CD, " &
                            "OTHER2_MNGSTATUS_CD, " &
                            "OTHER2_BARCODE, " &
                            "OTHER3_COUNT, " &
                            "OTHER3_RECEIPT_DT, " &
                            "OTHER3_KEEPLCT_CD, " &
                            "OTHER3_MNGSTATUS_CD, " &
                            "OTHER3_BARCODE, " &
                            "SUMMARY_APPROVAL_DT, " &
                            "LASTUPDUSER_CD, " &
                            "LASTUPD_DT " &
                        "FROM LORRIRIA_LENDITM " &
                        "WHERE PATIENT_NO = @PATIENT_NO " &
                        "ORDER BY HSP_HISTORY_NO, CH_NO", False)
            ' Only the patient number is bound, so every admission and chapter of that patient
            ' comes back.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@PATIENT_NO", pPatientNo)

            ' Dates and counts come back as stored, not converted to text as in getLendItem.
            lngCount = db.execQuery(GetType(datLORRIRIA_LENDITM_OneRec), aryRet, True)

        Catch ex As Exception
            Throw
        End Try
        ' This line is reached only when pPatientNo was not blank. The list is empty when the
        ' patient has no rows.
        Return aryRet
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' データアダプタを取得する<br/>
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データアダプタ</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemPatientDa(pPatientNo As String) As DataTable
        Try
            ' A private clsDB is opened for this read and disposed after it.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The table built by the inner overload is returned unchanged.
                Return Me.getLendItemPatientDa(db, pPatientNo)
            End Using
        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' データアダプタを取得する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <returns>データアダプタ</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemPatientDa(db As clsDB,
                                         pPatientNo As String) As DataTable

        ' Same query as getLendItemPatient, filled into a DataTable. There is no blank-number test
        ' here: a blank number goes to the query, and the table comes back empty unless rows carry
        ' that exact PATIENT_NO. This method never returns Nothing.
        Dim dt As DataTable = Nothing

        Try
            ' The table is created before the query, so the caller gets a table even when no row
            ' matches.
            dt = New DataTable()

            '貸出物情報取得
            db.setSQLDa("SELECT " &
                            "PATIENT_NO, " &
                            "HSP_HISTORY_NO, " &
                            "CH_NO, " &
                            "RECORD_COUNT, " &
                            "RECORD_RECEIPT_DT, " &
                            "RECORD_RECIPIENT_CD, " &
                            "RECORD_KEEPLCT_CD, " &
                            "RECORD_ARG_STATUS_CD, " &
                            "RECORD_MNGSTATUS_CD, " &
                            "RECORD_BARCODE, " &
                            "SUMMARY_COUNT, " &
                            "SUMMARY_RECEIPT_DT, " &
                            "SUMMARY_KEEPLCT_CD, " &
                            "SUMMARY_MAKER_CD, " &
                            "SUMMARY_MNGSTATUS_CD, " &
                            "SUMMARY_BARCODE, " &
                            "OTHER1_COUNT, " &
                            "OTHER1_RECEIPT_DT, " &
                            "OTHER1_KEEPLCT_CD, " &
                            "OTHER1_MNGSTATUS_CD, " &
                            "OTHER1_BARCODE, " &
                            "OTHER2_COUNT, " &
                            "OTHER2_RECEIPT_DT, " &
                            "OTHER2_KEEPLCT_CD, " &
                            "OTHER2_MNGSTATUS_CD, " &
                            "OTHER2_BARCODE, " &
                            "OTHER3_COUNT, " &
                            "OTHER3_RECEIPT_DT, " &
                            "OTHER3_KEEPLCT_CD, " &
                            "OTHER3_MNGSTATUS_CD, " &
                            "OTHER3_BARCODE, " &
                            "SUMMARY_APPROVAL_DT, " &
                            "LASTUPDUSER_CD, " &
                            "LASTUPD_DT " &
                        "FROM LORRIRIA_LENDITM " &
                        "WHERE PATIENT_NO = @PATIENT_NO " &
                        "ORDER BY HSP_HISTORY_NO, CH_NO", False)
            ' This method uses setSQLDa, setParamDa, setValDa and execQueryDa throughout, and does
            ' not mix them with setSQL and execQuery.
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' dt is filled in place and then returned.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try
        ' The return comes after the Try, so a failure rethrown above never reaches this line.
        Return dt
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報一覧を取得する<br/>
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    ''' <returns>[貸出物情報一覧]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemHsp(pPatientNo As String,
                                   pHspHistoryNo As Integer) As ArrayList
        Try
            ' A private clsDB is opened for this read and disposed after it.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Nothing from a blank number passes straight through to the caller.
                Return Me.getLendItemHsp(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報一覧を取得する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    ''' <returns>[貸出物情報一覧]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemHsp(db As clsDB,
                                   pPatientNo As String,
                                   pHspHistoryNo As Integer) As ArrayList

        ' Returns the rows of one admission, ordered by chapter.
        Dim aryRet As ArrayList = Nothing
        Dim lngCount As Long = 0

        ' A blank number returns early, before any SQL is set on db.
        Try
            'リストインスタンス生成
            aryRet = New ArrayList()

            '必須パラメータがNullの場合、Nothingで返す
            If String.IsNullOrWhiteSpace(pPatientNo) Then
                ' A blank number returns Nothing here too, not an empty list.
                Return Nothing
            End If

            '貸出物情報一覧取得
            db.setSQL("SELECT " &
                            "PATIENT_NO, " &
                            "HSP_HISTORY_NO, " &
                            "CH_NO, " &
                            "RECORD_COUNT, " &
                            "RECORD_RECEIPT_DT, " &
                            "RECORD_RECIPIENT_CD, " &
                            "RECORD_KEEPLCT_CD, " &
                            "RECORD_ARG_STATUS_CD, " &
                            "RECORD_MNGSTATUS_CD, " &
                            "RECORD_BARCODE, " &
                            "SUMMARY_COUNT, " &
                            "SUMMARY_RECEIPT_DT, " &
                            "SUMMARY_KEEPLCT_CD, " &
                            "SUMMARY_MAKER_CD, " &
                            "SUMMARY_MNGSTATUS_CD, " &
                            "SUMMARY_BARCODE, " &
                            "OTHER1_COUNT, " &
                            "OTHER1_RECEIPT_DT, " &
                            "OTHER1_KEEPLCT_CD, " &
                            "OTHER1_MNGSTATUS_CD, " &
                            "OTHER1_BARCODE, " &
                            "OTHER2_COUNT, " &
                            "OTHER2_RECEIPT_DT, " &
                            "OTHER2_KEEPLCT_CD, " &
                            "OTHER2_MNGSTATUS_CD, " &
                            "OTHER2_BARCODE, " &
                            "OTHER3_COUNT, " &
                            "OTHER3_RECEIPT_DT, " &
                            "OTHER3_KEEPLCT_CD, " &
                            "OTHER3_MNGSTATUS_CD, " &
                            "OTHER3_BARCODE, " &
                            "SUMMARY_APPROVAL_DT, " &
                            "LASTUPDUSER_CD, " &
                            "LASTUPD_DT " &
                        "FROM LORRIRIA_LENDITM " &
                        "WHERE PATIENT_NO = @PATIENT_NO " &
                        "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                        "ORDER BY CH_NO", False)
            ' Both parameters are declared before either value is set. Each setVal must name a
            ' parameter declared here.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            ' The Integer is passed as is with a False third argument, where the update methods
            ' pass ToString text. Both forms feed a dbInt parameter.
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

            ' The ORDER BY on CH_NO puts the rows of the one admission in chapter order.
            lngCount = db.execQuery(GetType(datLORRIRIA_LENDITM_OneRec), aryRet, True)

        Catch ex As Exception
            Throw
        End Try
        ' The list may be empty when the admission has no rows.
        Return aryRet
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' データアダプタを取得する<br/>
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    ''' <returns>データアダプタ</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemHspDa(pPatientNo As String,
                                     pHspHistoryNo As Integer) As DataTable
        Try
            ' A private clsDB is opened for this read and disposed after it.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The table built by the inner overload is returned unchanged.
                Return Me.getLendItemHspDa(db, pPatientNo, pHspHistoryNo)
            End Using
        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' データアダプタを取得する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    ''' <returns>データアダプタ</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemHspDa(db As clsDB,
                                     pPatientNo As String,
                                     pHspHistoryNo As Integer) As DataTable

        ' DataTable form of getLendItemHsp without the blank-number test; it always returns a
        ' table, empty when nothing matches.
        Dim dt As DataTable = Nothing

        Try
            ' The table is created before the query, so it is returned even when nothing matches.
            dt = New DataTable()

            '貸出物情報一覧取得
            db.setSQLDa("SELECT " &
                            "PATIENT_NO, " &
                            "HSP_HISTORY_NO, " &
                            "CH_NO, " &
                            "RECORD_COUNT, " &
                            "RECORD_RECEIPT_DT, " &
                            "RECORD_RECIPIENT_CD, " &
                            "RECORD_KEEPLCT_CD, " &
                            "RECORD_ARG_STATUS_CD, " &
                            "RECORD_MNGSTATUS_CD, " &
                            "RECORD_BARCODE, " &
                            "SUMMARY_COUNT, " &
                            "SUMMARY_RECEIPT_DT, " &
                            "SUMMARY_KEEPLCT_CD, " &
                            "SUMMARY_MAKER_CD, " &
                            "SUMMARY_MNGSTATUS_CD, " &
                            "SUMMARY_BARCODE, " &
                            "OTHER1_COUNT, " &
                            "OTHER1_RECEIPT_DT, " &
                            "OTHER1_KEEPLCT_CD, " &
                            "OTHER1_MNGSTATUS_CD, " &
                            "OTHER1_BARCODE, " &
                            "OTHER2_COUNT, " &
                            "OTHER2_RECEIPT_DT, " &
                            "OTHER2_KEEPLCT_CD, " &
                            "OTHER2_MNGSTATUS_CD, " &
                            "OTHER2_BARCODE, " &
                            "OTHER3_COUNT, " &
                            "OTHER3_RECEIPT_DT, " &
                            "OTHER3_KEEPLCT_CD, " &
                            "OTHER3_MNGSTATUS_CD, " &
                            "OTHER3_BARCODE, " &
                            "SUMMARY_APPROVAL_DT, " &
                            "LASTUPDUSER_CD, " &
                            "LASTUPD_DT " &
                        "FROM LORRIRIA_LENDITM " &
                        "WHERE PATIENT_NO = @PATIENT_NO " &
                        "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                        "ORDER BY CH_NO", False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' Both parameters are declared before any value is set.
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            ' The history number is passed as an Integer with a False third argument, as in
            ' getLendItemHsp.
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' dt is filled in place, with the rows in chapter order.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try
        ' The return comes after the Try and is reached only on success.
        Return dt
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報１データを取得する<br/>
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    ''' <param name="pChNo">章番号</param>
    ''' <returns>[貸出物情報１データ]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemOneRec(pPatientNo As String,
                                      pHspHistoryNo As Integer,
                                      pChNo As Integer) As datLORRIRIA_LENDITM_OneRec
        Try
            ' A private clsDB is opened for this read and disposed after it.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' Nothing, whether from a blank number or from no match, passes straight through.
                Return Me.getLendItemOneRec(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報１データを取得する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    ''' <param name="pChNo">章番号</param>
    ''' <returns>[貸出物情報１データ]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemOneRec(db As clsDB,
                                      pPatientNo As String,
                                      pHspHistoryNo As Integer,
                                      pChNo As Integer) As datLORRIRIA_LENDITM_OneRec

        ' Reads the single row picked by patient, history and chapter.
        Dim aryRet As ArrayList = Nothing
        Dim cntRet As Long = 0
        ' retVal starts as Nothing and stays so unless a row is found.
        Dim retVal As datLORRIRIA_LENDITM_OneRec = Nothing

        ' The Finally below clears the working list on every path, including the early return.
        Try
            'リストインスタンス生成
            aryRet = New ArrayList()

            '必須パラメータがNullの場合、Nothingで返す
            If String.IsNullOrWhiteSpace(pPatientNo) Then
                ' The method returns before any SQL is set, so this call leaves db as it was.
                Return Nothing
            End If

            '貸出物情報１データ取得
            db.setSQL("SELECT " &
                            "PATIENT_NO, " &
                            "HSP_HISTORY_NO, " &
                            "CH_NO, " &
                            "RECORD_COUNT, " &
                            "RECORD_RECEIPT_DT, " &
                            "RECORD_RECIPIENT_CD, " &
                            "RECORD_KEEPLCT_CD, " &
                            "RECORD_ARG_STATUS_CD, " &
                            "RECORD_MNGSTATUS_CD, " &
                            "RECORD_BARCODE, " &
                            "SUMMARY_COUNT, " &
                            "SUMMARY_RECEIPT_DT, " &
                            "SUMMARY_KEEPLCT_CD, " &
                            "SUMMARY_MAKER_CD, " &
                            "SUMMARY_MNGSTATUS_CD, " &
                            "SUMMARY_BARCODE, " &
                            "OTHER1_COUNT, " &
                            "OTHER1_RECEIPT_DT, " &
                            "OTHER1_KEEPLCT_CD, " &
                            "OTHER1_MNGSTATUS_CD, " &
                            "OTHER1_BARCODE, " &
                            "OTHER2_COUNT, " &
                            "OTHER2_RECEIPT_DT, " &
                            "OTHER2_KEEPLCT_CD, " &
                            "OTHER2_MNGSTATUS_CD, " &
                            "OTHER2_BARCODE, " &
                            "OTHER3_COUNT, " &
                            "OTHER3_RECEIPT_DT, " &
                            "OTHER3_KEEPLCT_CD, " &
                            "OTHER3_MNGSTATUS_CD, " &
                            "OTHER3_BARCODE, " &
                            "SUMMARY_APPROVAL_DT, " &
                            "LASTUPDUSER_CD, " &
                            "LASTUPD_DT " &
                        "FROM LORRIRIA_LENDITM " &
                        "WHERE PATIENT_NO = @PATIENT_NO " &
                        "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                        "AND CH_NO = @CH_NO", False)
            ' All three key parameters are declared first, and their values follow.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@PATIENT_NO", pPatientNo)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' The chapter number is passed as an Integer with a False third argument, like the
            ' history number.
            db.setVal("@CH_NO", pChNo, False)

            ' cntRet is what decides below whether element 0 may be read.
            cntRet = db.execQuery(GetType(datLORRIRIA_LENDITM_OneRec), aryRet, True)

            ' Only the first row is used if several match. No match and a blank number both give
            ' Nothing.
            If (cntRet > 0) Then
                ' aryRet(0) is typed Object. Assigning it to retVal relies on implicit conversion,
                ' which is allowed only when Option Strict is Off.
                retVal = aryRet(0)
            Else
                ' This Else restates the initial Nothing, so an empty result returns Nothing
                ' explicitly.
                retVal = Nothing
            End If

        Catch ex As Exception
            ' The rethrow keeps the original exception. The Finally still clears the list.
            Throw
        Finally
            ' Clearing the list does not affect retVal, which already refers to the row object
            ' itself.
            aryRet = Nothing
        End Try
        ' The return comes after the Finally, so retVal is read after aryRet has been cleared.
        Return retVal
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' データアダプタを取得する<br/>
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    ''' <param name="pChNo">章番号</param>
    ''' <returns>データアダプタ</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemOneRecDa(pPatientNo As String,
                                        pHspHistoryNo As Integer,
                                        pChNo As Integer) As DataTable
        Try
            ' A private clsDB is opened for this read and disposed after it.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The table built by the inner overload is returned unchanged.
                Return Me.getLendItemOneRecDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' データアダプタを取得する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    ''' <param name="pChNo">章番号</param>
    ''' <returns>データアダプタ</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemOneRecDa(db As clsDB,
                                        pPatientNo As String,
                                        pHspHistoryNo As Integer,
                                        pChNo As Integer) As DataTable

        ' DataTable form of getLendItemOneRec without the blank-number test; an unmatched key
        ' gives an empty table rather than Nothing.
        Dim dt As DataTable = Nothing

        Try
            ' The table is created before the query, so it is returned even for an unmatched key.
            dt = New DataTable()

            '貸出物情報１データ取得
            db.setSQLDa("SELECT " &
                            "PATIENT_NO, " &
                            "HSP_HISTORY_NO, " &
                            "CH_NO, " &
                            "RECORD_COUNT, " &
                            "RECORD_RECEIPT_DT, " &
                            "RECORD_RECIPIENT_CD, " &
                            "RECORD_KEEPLCT_CD, " &
                            "RECORD_ARG_STATUS_CD, " &
                            "RECORD_MNGSTATUS_CD, " &
                            "RECORD_BARCODE, " &
                            "SUMMARY_COUNT, " &
                            "SUMMARY_RECEIPT_DT, " &
                            "SUMMARY_KEEPLCT_CD, " &
                            "SUMMARY_MAKER_CD, " &
                            "SUMMARY_MNGSTATUS_CD, " &
                            "SUMMARY_BARCODE, " &
                            "OTHER1_COUNT, " &
                            "OTHER1_RECEIPT_DT, " &
                            "OTHER1_KEEPLCT_CD, " &
                            "OTHER1_MNGSTATUS_CD, " &
                            "OTHER1_BARCODE, " &
                            "OTHER2_COUNT, " &
                            "OTHER2_RECEIPT_DT, " &
                            "OTHER2_KEEPLCT_CD, " &
                            "OTHER2_MNGSTATUS_CD, " &
                            "OTHER2_BARCODE, " &
                            "OTHER3_COUNT, " &
                            "OTHER3_RECEIPT_DT, " &
                            "OTHER3_KEEPLCT_CD, " &
                            "OTHER3_MNGSTATUS_CD, " &
                            "OTHER3_BARCODE, " &
                            "SUMMARY_APPROVAL_DT, " &
                            "LASTUPDUSER_CD, " &
                            "LASTUPD_DT " &
                        "FROM LORRIRIA_LENDITM " &
                        "WHERE PATIENT_NO = @PATIENT_NO " &
                        "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                        "AND CH_NO = @CH_NO", False)
            db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            db.setParamDa("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' All three key parameters are declared before any value is set.
            db.setParamDa("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setValDa("@PATIENT_NO", pPatientNo)
            db.setValDa("@HSP_HISTORY_NO", pHspHistoryNo, False)
            ' The chapter number is passed as an Integer with a False third argument.
            db.setValDa("@CH_NO", pChNo, False)
            ' dt is filled in place; with a full key it holds at most the rows that share that
            ' key.
            db.execQueryDa(dt)

        Catch ex As Exception
            Throw
        End Try
        ' The return comes after the Try and is reached only on success.
        Return dt
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報を取得する<br/>
    ''' </summary>
    ''' <param name="barcode">バーコード</param>
    ''' <returns>[貸出物情報]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemBarcode(barcode As String) As ArrayList
        Try
            ' A private clsDB is opened for this read and disposed after it.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The list built by the inner overload is returned unchanged.
                Return Me.getLendItemBarcode(db, barcode)
            End Using
        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報を取得する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="barcode">バーコード</param>
    ''' <returns>[貸出物情報]</returns>
    '''------------------------------------------------------------------------------
    Public Function getLendItemBarcode(db As clsDB,
                                       barcode As String) As ArrayList

        ' There is no blank test here. An empty barcode matches any row whose barcode column holds
        ' an empty string. A NULL column never matches, because = against NULL is never true.
        Dim aryRet As ArrayList = Nothing
        Dim lngCount As Long = 0

        ' A failure is rethrown below. Otherwise the list is always returned, even when empty.
        Try
            'リストインスタンス生成
            aryRet = New ArrayList()

            '貸出物情報取得
            db.setSQL("SELECT " &
                            "PATIENT_NO, " &
                            "HSP_HISTORY_NO, " &
                            "CH_NO, " &
                            "RECORD_COUNT, " &
                            "RECORD_RECEIPT_DT, " &
                            "RECORD_RECIPIENT_CD, " &
                            "RECORD_KEEPLCT_CD, " &
                            "RECORD_ARG_STATUS_CD, " &
                            "RECORD_MNGSTATUS_CD, " &
                            "RECORD_BARCODE, " &
                            "SUMMARY_COUNT, " &
                            "SUMMARY_RECEIPT_DT, " &
                            "SUMMARY_KEEPLCT_CD, " &
                            "SUMMARY_MAKER_CD, " &
                            "SUMMARY_MNGSTATUS_CD, " &
                            "SUMMARY_BARCODE, " &
                            "OTHER1_COUNT, " &
                            "OTHER1_RECEIPT_DT, " &
                            "OTHER1_KEEPLCT_CD, " &
                            "OTHER1_MNGSTATUS_CD, " &
                            "OTHER1_BARCODE, " &
                            "OTHER2_COUNT, " &
                            "OTHER2_RECEIPT_DT, " &
                            "OTHER2_KEEPLCT_CD, " &
                            "OTHER2_MNGSTATUS_CD, " &
                            "OTHER2_BARCODE, " &
                            "OTHER3_COUNT, " &
                            "OTHER3_RECEIPT_DT, " &
                            "OTHER3_KEEPLCT_CD, " &
                            "OTHER3_MNGSTATUS_CD, " &
                            "OTHER3_BARCODE, " &
                            "SUMMARY_APPROVAL_DT, " &
                            "LASTUPDUSER_CD, " &
                            "LASTUPD_DT " &
                        "FROM LORRIRIA_LENDITM " &
                        "WHERE RECORD_BARCODE = @RECORD_BARCODE OR " &
                               "SUMMARY_BARCODE = @SUMMARY_BARCODE OR " &
                               "OTHER1_BARCODE = @OTHER1_BARCODE OR " &
                               "OTHER2_BARCODE = @OTHER2_BARCODE OR " &
                               "OTHER3_BARCODE = @OTHER3_BARCODE", False)
            ' One value is bound to five parameters, one per kind's barcode column. A row matches
            ' if any kind's barcode equals it, and it comes back once even when several columns
            ' match. Which kind matched can only be found by comparing the returned barcode
            ' columns.
            db.setParam("@RECORD_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@SUMMARY_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@OTHER1_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@OTHER2_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            db.setParam("@OTHER3_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            ' The same barcode string is bound five times, because each parameter name in the
            ' WHERE clause needs its own value.
            db.setVal("@RECORD_BARCODE", barcode)
            db.setVal("@SUMMARY_BARCODE", barcode)
            db.setVal("@OTHER1_BARCODE", barcode)
            db.setVal("@OTHER2_BARCODE", barcode)
            ' All five values must stay identical for the OR test to search one barcode across
            ' every kind.
            db.setVal("@OTHER3_BARCODE", barcode)

            ' For example, a barcode held in one row's SUMMARY_BARCODE and in another row's
            ' OTHER2_BARCODE returns both rows.
            lngCount = db.execQuery(GetType(datLORRIRIA_LENDITM_OneRec), aryRet, True)

        Catch ex As Exception
            Throw
        End Try
        ' The result is never Nothing; a barcode with no match gives an empty list.
        Return aryRet
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報を削除する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pPatientNo">患者番号</param>
    '''------------------------------------------------------------------------------
    Public Sub execDelLendItemPatient(db As clsDB,
                                      pPatientNo As String)

        ' The log line is written before the blank test, so Start appears even when nothing is
        ' deleted.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name,
                        Me.GetType().Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "貸出物情報アクセスクラス", "１患者分の貸出物情報を削除 Start")

        ' A blank number skips the whole Try body, so nothing is set on db.
        Try
            'PKが全てNullなら更新できない
            If Not (String.IsNullOrWhiteSpace(pPatientNo)) Then
                ' Removes every admission and chapter row of the patient. A blank number skips the
                ' delete without an error, and the number of rows removed is not returned.
                db.setSQL("DELETE FROM LORRIRIA_LENDITM " &
                            "WHERE PATIENT_NO = @PATIENT_NO", False)
                ' Only the patient number is bound, so the delete covers all of that patient's
                ' history and chapter rows.
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@PATIENT_NO", pPatientNo)

                ' The delete runs on the caller's db, so it is part of any transaction open there.
                ' The value execNonQuery returns is dropped.
                db.execNonQuery(False)
            End If

        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Sub

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報を削除する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    '''------------------------------------------------------------------------------
    Public Sub execDelLendItemHsp(db As clsDB,
                                  pPatientNo As String,
                                  pHspHistoryNo As Integer)

        ' This is logged at DBG level with the assembly, class and method names found by
        ' reflection, before any check on the input.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name,
                        Me.GetType().Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "貸出物情報アクセスクラス", "１入退院分の貸出物情報を削除 Start")

        ' A blank patient number skips the delete without an error.
        Try
            'PKが全てNullなら更新できない
            If Not (String.IsNullOrWhiteSpace(pPatientNo)) Then
                ' Removes all chapter rows of one admission. A blank patient number skips the
                ' delete without an error.
                db.setSQL("DELETE FROM LORRIRIA_LENDITM " &
                            "WHERE PATIENT_NO = @PATIENT_NO " &
                            "AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' Both parameters are declared before their values are set.
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                db.setVal("@PATIENT_NO", pPatientNo)
                ' The history number is passed as an Integer with a False third argument.
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)

                ' pHspHistoryNo is not checked. A history number with no rows deletes nothing, and
                ' no count is reported back.
                db.execNonQuery(False)
            End If

        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Sub

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報１データを消去する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入退院番号</param>
    ''' <param name="pChNo">章番号</param>
    '''------------------------------------------------------------------------------
    Public Sub execDelLendItemOneRec(db As clsDB,
                              pPatientNo As String,
                              pHspHistoryNo As Integer,
                              pChNo As Integer)

        ' This is logged at DBG level before the input check, like the other delete methods.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name,
                        Me.GetType().Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "貸出物情報アクセスクラス", "貸出物情報１データを削除 Start")

        ' A blank patient number skips the delete without an error.
        Try
            'PKが全てNullなら更新できない
            If Not (String.IsNullOrWhiteSpace(pPatientNo)) Then
                ' Removes only the row for this patient, history and chapter; a key that matches
                ' nothing deletes nothing.
                db.setSQL("DELETE FROM LORRIRIA_LENDITM " &
                            "WHERE PATIENT_NO = @PATIENT_NO " &
                            "AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                            "AND CH_NO = @CH_NO", False)
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
                ' All three key parameters are declared before their values are set.
                db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
                ' The chapter number is passed as an Integer with a False third argument.
                db.setVal("@CH_NO", pChNo, False)

                ' The delete runs on the caller's db and joins any transaction open there. Its row
                ' count is not returned.
                db.execNonQuery(False)
            End If

        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Sub

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報を登録する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pLendItemRec">貸出物情報1データ</param>
    ''' <returns>更新レコード数</returns>
    '''------------------------------------------------------------------------------
    Public Function execInsLendItemOneRec(db As clsDB,
                                          pLendItemRec As datLORRIRIA_LENDITM_OneRec) As Integer
        ' Exceptions from the inner overload are rethrown unchanged.
        Try
            ' This overload passes True, so the insert always stamps the login ID and Now,
            ' whatever the record holds.
            Return execInsLendItemOneRec(db, pLendItemRec, True)
        Catch ex As Exception
            ' The rethrow keeps the original trace.
            Throw
        End Try
    End Function

    '''------------------------------------------------------------------------------
    ''' <summary>
    ''' 貸出物情報を登録する<br/>
    ''' </summary>
    ''' <param name="db">Ｄ／ＢアクセスＣｌａｓｓのインスタンス</param>
    ''' <param name="pLendItemRec">貸出物情報1データ</param>
    ''' <param name="bLastUpdate">最終更新情報有効フラグ</param>
    ''' <returns>更新レコード数</returns>
    '''------------------------------------------------------------------------------
    Public Function execInsLendItemOneRec(db As clsDB,
                                          pLendItemRec As datLORRIRIA_LENDITM_OneRec,
                                          bLastUpdate As Boolean) As Integer

        ' This is logged at DBG level before the Nothing check, so Start is logged even when
        ' nothing is inserted.
        clsSysMst.logEx(clsSysMst.logLevel.DBG,
                        Me.GetType().Assembly.GetName().Name,
                        Me.GetType().Name,
                        System.Reflection.MethodBase.GetCurrentMethod().Name,
                        "共通基盤", "貸出物情報アクセスクラス", "貸出物情報１データを追加 Start")

        ' A failure during binding or insert is rethrown below.
        Try
            ' A Nothing record returns 0 without touching db.
            If (pLendItemRec Is Nothing) Then
                ' To the caller, this 0 looks the same as an insert that reports 0.
                Return 0
            End If

            '貸出物情報１データ登録
            db.setSQL("INSERT INTO LORRIRIA_LENDITM ( " &
                            "PATIENT_NO, " &
                            "HSP_HISTORY_NO, " &
                            "CH_NO, " &
                            "RECORD_COUNT, " &
                            "RECORD_RECEIPT_DT, " &
                            "RECORD_RECIPIENT_CD, " &
                            "RECORD_KEEPLCT_CD, " &
                            "RECORD_ARG_STATUS_CD, " &
                            "RECORD_MNGSTATUS_CD, " &
                            "RECORD_BARCODE, " &
                            "SUMMARY_COUNT, " &
                            "SUMMARY_RECEIPT_DT, " &
                            "SUMMARY_KEEPLCT_CD, " &
                            "SUMMARY_MAKER_CD, " &
                            "SUMMARY_MNGSTATUS_CD, " &
                            "SUMMARY_BARCODE, " &
                            "OTHER1_COUNT, " &
                            "OTHER1_RECEIPT_DT, " &
                            "OTHER1_KEEPLCT_CD, " &
                            "OTHER1_MNGSTATUS_CD, " &
                            "OTHER1_BARCODE, " &
                            "OTHER2_COUNT, " &
                            "OTHER2_RECEIPT_DT, " &
                            "OTHER2_KEEPLCT_CD, " &
                            "OTHER2_MNGSTATUS_CD, " &
                            "OTHER2_BARCODE, " &
                            "OTHER3_COUNT, " &
                            "OTHER3_RECEIPT_DT, " &
                            "OTHER3_KEEPLCT_CD, " &
                            "OTHER3_MNGSTATUS_CD, " &
                            "OTHER3_BARCODE, " &
                            "SUMMARY_APPROVAL_DT, " &
                            "LASTUPDUSER_CD, " &
                            "LASTUPD_DT) " &
                        "VALUES (" &
                            "@PATIENT_NO," &
                            "@HSP_HISTORY_NO," &
                            "@CH_NO," &
                            "@RECORD_COUNT," &
                            "@RECORD_RECEIPT_DT," &
                            "@RECORD_RECIPIENT_CD," &
                            "@RECORD_KEEPLCT_CD," &
                            "@RECORD_ARG_STATUS_CD," &
                            "@RECORD_MNGSTATUS_CD," &
                            "@RECORD_BARCODE," &
                            "@SUMMARY_COUNT," &
                            "@SUMMARY_RECEIPT_DT," &
                            "@SUMMARY_KEEPLCT_CD," &
                            "@SUMMARY_MAKER_CD," &
                            "@SUMMARY_MNGSTATUS_CD," &
                            "@SUMMARY_BARCODE," &
                            "@OTHER1_COUNT," &
                            "@OTHER1_RECEIPT_DT," &
                            "@OTHER1_KEEPLCT_CD," &
                            "@OTHER1_MNGSTATUS_CD," &
                            "@OTHER1_BARCODE," &
                            "@OTHER2_COUNT," &
                            "@OTHER2_RECEIPT_DT," &
                            "@OTHER2_KEEPLCT_CD," &
                            "@OTHER2_MNGSTATUS_CD," &
                            "@OTHER2_BARCODE," &
                            "@OTHER3_COUNT," &
                            "@OTHER3_RECEIPT_DT," &
                            "@OTHER3_KEEPLCT_CD," &
                            "@OTHER3_MNGSTATUS_CD," &
                            "@OTHER3_BARCODE," &
                            "@SUMMARY_APPROVAL_DT," &
                            "@LASTUPDUSER_CD," &
                            "@LASTUPD_DT)", False)
            ' Every column is written as given, including empty and default values. Nothing is
            ' skipped here, unlike in updVarLendItm.
            db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
            ' The patient number is written as the record holds it, with no blank test.
            db.setVal("@PATIENT_NO", pLendItemRec.PATIENT_NO)
            db.setParam("@HSP_HISTORY_NO", clsDB.Enum_dbType.dbInt)
            ' Integer keys go in directly with a False third argument, as in the OneRec reads.
            db.setVal("@HSP_HISTORY_NO", pLendItemRec.HSP_HISTORY_NO, False)
            db.setParam("@CH_NO", clsDB.Enum_dbType.dbInt)
            db.setVal("@CH_NO", pLendItemRec.CH_NO, False)
            db.setParam("@RECORD_COUNT", clsDB.Enum_dbType.dbInt)
            ' The five kinds' counts are bound the same way as the integer keys.
            db.setVal("@RECORD_COUNT", pLendItemRec.RECORD_COUNT, False)
            db.setParam("@RECORD_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            ' Dates are passed as the record holds them, to the DateTime parameter declared on the
            ' line above.
            db.setVal("@RECORD_RECEIPT_DT", pLendItemRec.RECORD_RECEIPT_DT)
            db.setParam("@RECORD_RECIPIENT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@RECORD_RECIPIENT_CD", pLendItemRec.RECORD_RECIPIENT_CD)
            db.setParam("@RECORD_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@RECORD_KEEPLCT_CD", pLendItemRec.RECORD_KEEPLCT_CD)
            db.setParam("@RECORD_ARG_STATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@RECORD_ARG_STATUS_CD", pLendItemRec.RECORD_ARG_STATUS_CD)
            db.setParam("@RECORD_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@RECORD_MNGSTATUS_CD", pLendItemRec.RECORD_MNGSTATUS_CD)
            db.setParam("@RECORD_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            ' Here each kind's barcode comes from its own property, not from OLD_BARCODE as in the
            ' update methods.
            db.setVal("@RECORD_BARCODE", pLendItemRec.RECORD_BARCODE)
            db.setParam("@SUMMARY_COUNT", clsDB.Enum_dbType.dbInt)
            db.setVal("@SUMMARY_COUNT", pLendItemRec.SUMMARY_COUNT, False)
            db.setParam("@SUMMARY_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@SUMMARY_RECEIPT_DT", pLendItemRec.SUMMARY_RECEIPT_DT)
            db.setParam("@SUMMARY_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SUMMARY_KEEPLCT_CD", pLendItemRec.SUMMARY_KEEPLCT_CD)
            db.setParam("@SUMMARY_MAKER_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SUMMARY_MAKER_CD", pLendItemRec.SUMMARY_MAKER_CD)
            db.setParam("@SUMMARY_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SUMMARY_MNGSTATUS_CD", pLendItemRec.SUMMARY_MNGSTATUS_CD)
            db.setParam("@SUMMARY_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@SUMMARY_BARCODE", pLendItemRec.SUMMARY_BARCODE)
            db.setParam("@OTHER1_COUNT", clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER1_COUNT", pLendItemRec.OTHER1_COUNT, False)
            db.setParam("@OTHER1_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@OTHER1_RECEIPT_DT", pLendItemRec.OTHER1_RECEIPT_DT)
            db.setParam("@OTHER1_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OTHER1_KEEPLCT_CD", pLendItemRec.OTHER1_KEEPLCT_CD)
            db.setParam("@OTHER1_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OTHER1_MNGSTATUS_CD", pLendItemRec.OTHER1_MNGSTATUS_CD)
            db.setParam("@OTHER1_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OTHER1_BARCODE", pLendItemRec.OTHER1_BARCODE)
            db.setParam("@OTHER2_COUNT", clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER2_COUNT", pLendItemRec.OTHER2_COUNT, False)
            db.setParam("@OTHER2_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@OTHER2_RECEIPT_DT", pLendItemRec.OTHER2_RECEIPT_DT)
            db.setParam("@OTHER2_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OTHER2_KEEPLCT_CD", pLendItemRec.OTHER2_KEEPLCT_CD)
            db.setParam("@OTHER2_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OTHER2_MNGSTATUS_CD", pLendItemRec.OTHER2_MNGSTATUS_CD)
            db.setParam("@OTHER2_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OTHER2_BARCODE", pLendItemRec.OTHER2_BARCODE)
            db.setParam("@OTHER3_COUNT", clsDB.Enum_dbType.dbInt)
            db.setVal("@OTHER3_COUNT", pLendItemRec.OTHER3_COUNT, False)
            db.setParam("@OTHER3_RECEIPT_DT", clsDB.Enum_dbType.dbDateTime)
            db.setVal("@OTHER3_RECEIPT_DT", pLendItemRec.OTHER3_RECEIPT_DT)
            db.setParam("@OTHER3_KEEPLCT_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OTHER3_KEEPLCT_CD", pLendItemRec.OTHER3_KEEPLCT_CD)
            db.setParam("@OTHER3_MNGSTATUS_CD", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OTHER3_MNGSTATUS_CD", pLendItemRec.OTHER3_MNGSTATUS_CD)
            db.setParam("@OTHER3_BARCODE", clsDB.Enum_dbType.dbNVarChar)
            db.setVal("@OTHER3_BARCODE", pLendItemRec.OTHER3_BARCODE)
            db.setParam("@SUMMARY_APPROVAL_DT", clsDB.Enum_dbType.dbDateTime)
            ' SUMMARY_APPROVAL_DT is bound last among the data columns, matching its place in the
            ' column list.
            db.setVal("@SUMMARY_APPROVAL_DT", pLendItemRec.SUMMARY_APPROVAL_DT)
            ' The parameter is declared here, but its value is chosen by the rule below.
            db.setParam("@LASTUPDUSER_CD", clsDB.Enum_dbType.dbNVarChar)

            ' The record's own user code is kept only when bLastUpdate is False and LASTUPDUSER_CD
            ' is not empty; every other case writes the login ID. For example, bLastUpdate True
            ' with a user set gives the login ID. False with an empty user gives the login ID.
            ' False with a user set keeps that user.
            If (Not bLastUpdate AndAlso _
                Not String.IsNullOrEmpty(pLendItemRec.LASTUPDUSER_CD)) = False Then

                'モジュール、更新者情報が無指定の場合、ログインユーザーコードを設定
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
            Else

                '更新者情報が設定されている場合は、そのまま設定する。（一覧更新時の更新者に使用）
                db.setVal("@LASTUPDUSER_CD", pLendItemRec.LASTUPDUSER_CD)
            End If

            ' As with the user code, the parameter is declared before its value is picked.
            db.setParam("@LASTUPD_DT", clsDB.Enum_dbType.dbDateTime)
            ' The timestamp follows the same rule, with DateTime.MinValue treated as not set. The
            ' user test and the time test are separate. A record with a user but a MinValue time
            ' therefore keeps its user and gets Now.
            If (Not bLastUpdate AndAlso _
                Not pLendItemRec.LASTUPD_DT.Equals(DateTime.MinValue)) = False Then

                '最終更新日時が設定されていない場合、システム日付を設定
                db.setVal("@LASTUPD_DT", Now)
            Else

                '最終更新日時が設定されている場合は、そのまま設定する（一覧更新時の更新日付に使用）
                db.setVal("@LASTUPD_DT", pLendItemRec.LASTUPD_DT)
            End If

            ' Inserting a key that already exists fails in SQL Server only if the table has a
            ' unique key on those columns; this method does not check first.
            Return db.execNonQuery(False)

        Catch ex As Exception
            ' The rethrow keeps the original exception, including a key clash reported by the
            ' database.
            Throw
        End Try
    End Function

#End Region

End Class
