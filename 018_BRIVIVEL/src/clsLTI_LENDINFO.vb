''' <summary>
''' Reads loan records from LTI_LENDINFO for a patient, narrowed in some methods by managed item
''' code and serial number, and returns them as an ArrayList of datLTI_LENDINFO_OneRec objects
''' (setSQL, setParam, setVal, execQuery), a DataTable (the Da calls), a Boolean, or a single
''' record. Every query method opens its own TELREMEX.clsDB inside a Using block with the same
''' configuration, so nothing is shared between calls except the disposed flag. Each query runs in
''' the same order: set the SQL text, declare each parameter with its type, assign its value, then
''' execute. Exceptions are rethrown unchanged to the caller.
''' </summary>
Public NotInheritable Class clsLTI_LENDINFO
    Implements IDisposable

    ''' <summary>
    ''' 解放フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Protected disposed As Boolean

    '''------------------------------------------------------------------------------------------
    ''' <summary>
    '''     リソースの解放 </summary>
    ''' <param name="disposing">
    '''     マネージ オブジェクトと、アンマネージ オブジェクトの解放が
    '''     どちらからコールされたかを確認します </param>
    ''' <remarks>
    '''     Dispose パターンに準拠 </remarks>
    '''------------------------------------------------------------------------------------------
    Protected Sub Dispose(disposing As Boolean)

        ' The If has an empty body, so the call releases nothing itself; it only sets the flag,
        ' and calling it again just sets the flag again.
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

    '''------------------------------------------------------------------------------------------
    ''' <summary>
    '''     オブジェクトの破棄 </summary>
    ''' <remarks>
    '''     終了処理はすべてここに書きます </remarks>
    '''------------------------------------------------------------------------------------------
    Public Sub Dispose() Implements IDisposable.Dispose

        ' Runs the shared disposal routine first and then tells the garbage collector not to call
        ' a finalizer for this object.
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub


    '------------------------------------------------------------------------------------------
    ''' <summary>
    '''     コンストラクタ </summary>
    '''------------------------------------------------------------------------------------------
    Public Sub New()
        Me.disposed = False
    End Sub

    ''' <summary>
    ''' 患者別1レコード分
    ''' </summary>
    ''' <param name="pNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendinfoPatientOneRec(pNo As String) As ArrayList

        ' Created before the query so the caller gets a list object to work with; it holds one
        ' datLTI_LENDINFO_OneRec per matching row.
        Dim arr As ArrayList = New ArrayList()

        Dim i As Long

        Try

            ' DBオープン
            Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' Selects all the plain loan columns for one patient with no ORDER BY, so the list
                ' order is whatever the database returns.
                db.setSQL("SELECT PATIENT_NO , MNGITEM_CD , SERIAL_NO , LENDSERIAL_NO , SLIP_CD , LENDAIM_CD , LCT_CD , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT , BORROWER_CD , BORROWER_NM , TAKER_CD , TAKER_NM , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2 , LENDCHK1 , LENDCHK2 , LASTUPDUSER_CD , LASTUPD_DT  FROM LTI_LENDINFO WHERE PATIENT_NO =@PATIENT_NO", False)

                ' The name given here must match both the placeholder in the SQL and the name
                ' passed to setVal below, or the value will not be bound to the query.
                db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                'パラメータセット
                db.setVal("@PATIENT_NO", pNo)

                ' execQuery is given the record type and the list, and the rows are read back from
                ' arr; the count it returns is kept in i.
                i = db.execQuery(GetType(BRIVIVEL.datLTI_LENDINFO_OneRec), arr, True)


            End Using


        Catch ex As Exception

            ' Throw with no argument rethrows the same exception and keeps its original stack
            ' trace.
            Throw

        Finally

            i = 0
        End Try

        Return arr


    End Function
    ''' <summary>
    ''' 患者別1レコード分（データ取得用DataTable）
    ''' </summary>
    ''' <param name="pNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendinfoDaPatientOneRec(pNo As String) As DataTable

        ' Filled by execQueryDa and returned as is, so a patient with no loans yields a table with
        ' no rows.
        Dim da As DataTable = New DataTable()
        Dim arr As ArrayList = New ArrayList()

        Try

            ' DBオープン
            Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' Same query as getLendinfoPatientOneRec, but through the Da calls, which fill a
                ' DataTable instead of typed objects; each query keeps to one family of calls from
                ' SQL through execution.
                db.setSQLDa("SELECT PATIENT_NO , MNGITEM_CD , SERIAL_NO , LENDSERIAL_NO , SLIP_CD , LENDAIM_CD , LCT_CD , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT , BORROWER_CD , BORROWER_NM , TAKER_CD , TAKER_NM , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2 , LENDCHK1 , LENDCHK2 , LASTUPDUSER_CD , LASTUPD_DT  FROM LTI_LENDINFO WHERE PATIENT_NO =@PATIENT_NO", False)

                db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                'パラメータセット
                db.setValDa("@PATIENT_NO", pNo)

                db.execQueryDa(da)


            End Using


        Catch ex As Exception

            Throw

        Finally

            arr = Nothing
        End Try

        Return da


    End Function

    ''' <summary>
    ''' 貸出情報全件取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getALL_LendInfo(Optional strWhere As String = "") As DataTable
        Dim retDt As DataTable = New DataTable

        Try

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                ' Every join is a LEFT JOIN, so each loan row is kept even when a master row is
                ' missing, and that master's columns come back as null. XTM_STAFF is joined three
                ' times, and its columns get prefixes such as ST_BOR_, so the DataTable column
                ' names stay distinct. The borrower's division (STD_BOR) is reached through
                ' ST_BOR, so an unknown borrower code leaves both sets of columns null. #JOUKEN#
                ' is replaced by strWhere as raw text before the SQL is set, so strWhere must be
                ' complete SQL written against these aliases; with the default, every loan row is
                ' returned.
                db.setSQLDa(" SELECT LDINFO.PATIENT_NO,LDINFO.MNGITEM_CD,LDINFO.SERIAL_NO,LDINFO.LENDSERIAL_NO, LDINFO.SLIP_CD,LDINFO.LENDAIM_CD,LDINFO.LCT_CD,LDINFO.LCT_NM, LDINFO.ISSUE_DT,LDINFO.EXPECTBACK_DT,LDINFO.URGEDBACK_DT,LDINFO.BACK_DT, LDINFO.BORROWER_CD,LDINFO.BORROWER_NM, LDINFO.TAKER_CD,LDINFO.TAKER_NM, LDINFO.LENDCLERK_CD,LDINFO.PERSONOFBACK_CD,LDINFO.PERSONOFBACK_NM,LDINFO.BACKCLERK_CD, LDINFO.REMARKS, LDINFO.LENDCMB1,LDINFO.LENDCMB2, LDINFO.LENDTEXT1,LDINFO.LENDTEXT2,LDINFO.LENDCHK1,LDINFO.LENDCHK2, LDINFO.APPOINTMENT_DT,LDINFO.APPOINTMENT_TIME,LDINFO.SUBLETTING_FLG, LDINFO.LASTUPDUSER_CD,LDINFO.LASTUPD_DT, LDAIM.LENDAIM_NM,LDAIM.LENDAIM_RNM,LDAIM.DSPORDER LDAIM_DSPORDER, LCT.DSPORDER LCT_DSPORDER, LDCMB1.CMBCNT_NM LDCMB1_CMBCNT_NM,LDCMB1.CMBCNT_RNM LDCMB1_CMBCNT_RNM,LDCMB1.DSPORDER LDCMB1_DSPORDER, LDCMB2.CMBCNT_NM LDCMB2_CMBCNT_NM,LDCMB2.CMBCNT_RNM LDCMB2_CMBCNT_RNM,LDCMB2.DSPORDER LDCMB2_DSPORDER, ST_LDC.STAFF_NM ST_LDC_STAFF_NM, ST_LDC.STAFFDIV_CD ST_LDC_STAFFDIV_CD,ST_LDC.STAFFOPK_CD ST_LDC_STAFFOPK_CD,ST_LDC.DSPORDER ST_LDC_DSPORDER, ST_BOR.STAFFDIV_CD ST_BOR_STAFFDIV_CD,ST_BOR.STAFFOPK_CD ST_BOR_STAFFOPK_CD,ST_BOR.DSPORDER ST_BOR_DSPORDER, STD_BOR.STAFFDIV_NM STD_BOR_STAFFDIV_NM,STD_BOR.STAFFDIV_RNM STD_BOR_STAFFDIV_RNM,STD_BOR.DSPORDER STD_BOR_DSPORDER, ST_TAK.STAFFDIV_CD ST_TAK_STAFFDIV_CD,ST_TAK.STAFFOPK_CD ST_TAK_STAFFOPK_CD,ST_TAK.DSPORDER ST_TAK_DSPORDER, STD_TAK.STAFFDIV_NM STD_TAK_STAFFDIV_NM,STD_TAK.STAFFDIV_RNM STD_TAK_STAFFDIV_RNM,STD_TAK.DSPORDER STD_TAK_DSPORDER FROM LTI_LENDINFO LDINFO LEFT JOIN LTM_LENDAIM LDAIM ON LDINFO.LENDAIM_CD=LDAIM.LENDAIM_CD LEFT JOIN LTM_MNGITEMLCT LCT ON LDINFO.LCT_CD=LCT.LCT_CD LEFT JOIN LTM_LENDCMB LDCMB1 ON LDCMB1.MNGITEM_CD='XX' AND LDCMB1.DIV_CD=@LENDCMB1 AND LDINFO.LENDCMB1=LDCMB1.CMB_CD LEFT JOIN LTM_LENDCMB LDCMB2 ON LDCMB2.MNGITEM_CD='XX' AND LDCMB2.DIV_CD=@LENDCMB2 AND LDINFO.LENDCMB2=LDCMB2.CMB_CD LEFT JOIN XTM_STAFF ST_BOR ON LDINFO.BORROWER_CD=ST_BOR.STAFF_CD LEFT JOIN XTM_STAFF ST_TAK ON LDINFO.TAKER_CD=ST_TAK.STAFF_CD LEFT JOIN XTM_STAFF ST_LDC ON LDINFO.LENDCLERK_CD=ST_LDC.STAFF_CD LEFT JOIN XTM_STAFFDIV STD_BOR ON ST_BOR.STAFFDIV_CD=STD_BOR.STAFFDIV_CD LEFT JOIN XTM_STAFFDIV STD_TAK ON ST_TAK.STAFFDIV_CD=STD_TAK.STAFFDIV_CD #JOUKEN# ".Replace("#JOUKEN#", strWhere), False)
                ' Both combo joins read LTM_LENDCMB and differ only in DIV_CD, which is bound from
                ' these two parameters.
                db.setParamDa("@LENDCMB1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@LENDCMB2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The values 3 and 4 are converted with CStr to match the NVarChar type declared
                ' for these parameters.
                db.setValDa("@LENDCMB1", CStr(3))
                db.setValDa("@LENDCMB2", CStr(4))
                db.execQueryDa(retDt)
            End Using

        Catch ex As Exception
            Throw
        End Try

        Return retDt
    End Function

    ''' <summary>
    ''' 貸出No単位（管理項目単位）
    ''' </summary>
    ''' <param name="pNo"></param>
    ''' <param name="pLend"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getLendinfoLendItemOneRec(pNo As String, pLend As String) As ArrayList

        Dim arr As ArrayList = New ArrayList()

        Dim i As Long

        Try

            ' DBオープン
            Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' Adds a managed item filter to the per-patient query; pLend is the value bound to
                ' MNGITEM_CD.
                db.setSQL("SELECT PATIENT_NO , MNGITEM_CD , SERIAL_NO , LENDSERIAL_NO , SLIP_CD , LENDAIM_CD , LCT_CD , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT , BORROWER_CD , BORROWER_NM , TAKER_CD , TAKER_NM , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2 , LENDCHK1 , LENDCHK2 , LASTUPDUSER_CD , LASTUPD_DT  FROM LTI_LENDINFO WHERE PATIENT_NO =@PATIENT_NO AND MNGITEM_CD =@MNGITEM_CD", False)

                db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                'パラメータセット
                db.setVal("@PATIENT_NO", pNo)
                db.setVal("@MNGITEM_CD", pLend)

                ' Rows are added to arr as datLTI_LENDINFO_OneRec objects, one for each loan of
                ' that patient and item.
                i = db.execQuery(GetType(BRIVIVEL.datLTI_LENDINFO_OneRec), arr, True)

            End Using


        Catch ex As Exception

            Throw

        Finally

            i = 0
        End Try

        Return arr

    End Function

    ''' <summary>
    ''' DataTable counterpart of getLendinfoLendItemOneRec, with the same patient and managed item
    ''' filter run through the Da calls.
    ''' </summary>
    Public Function getLendinfoDaLendItemOneRec(pNo As String, pLend As String) As DataTable

        Dim da As DataTable = New DataTable()
        Dim arr As ArrayList = New ArrayList()

        Try

            ' DBオープン
            Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                db.setSQLDa("SELECT PATIENT_NO , MNGITEM_CD , SERIAL_NO , LENDSERIAL_NO , SLIP_CD , LENDAIM_CD , LCT_CD , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT , BORROWER_CD , BORROWER_NM , TAKER_CD , TAKER_NM , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2 , LENDCHK1 , LENDCHK2 , LASTUPDUSER_CD , LASTUPD_DT  FROM LTI_LENDINFO WHERE PATIENT_NO =@PATIENT_NO AND MNGITEM_CD =@MNGITEM_CD", False)

                db.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                'パラメータセット
                db.setValDa("@PATIENT_NO", pNo)
                db.setValDa("@MNGITEM_CD", pLend)


                ' Fills da directly, so the returned table has a column for each selected field
                ' and one row for each match.
                db.execQueryDa(da)

            End Using


        Catch ex As Exception

            Throw

        Finally

            arr = Nothing
        End Try

        Return da

    End Function

    ''' <summary>
    ''' その患者の管理項目のデータが存在するか
    ''' </summary>
    ''' <param name="pNo"></param>
    ''' <param name="pMng"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkLendInfoFind(pNo As String, pMng As String, pSerial As Integer, pLendSerial As Integer) As Boolean

        Dim arr As ArrayList = New ArrayList()

        Dim i As Long

        Try

            ' DBオープン
            Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' Filters on patient, item and serial only; the ORDER BY puts the highest
                ' LENDSERIAL_NO first, but only whether any row exists affects the result.
                db.setSQL("SELECT PATIENT_NO , MNGITEM_CD , SERIAL_NO , LENDSERIAL_NO , SLIP_CD , LENDAIM_CD , LCT_CD , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT , BORROWER_CD , BORROWER_NM , TAKER_CD , TAKER_NM , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2 , LENDCHK1 , LENDCHK2 , LASTUPDUSER_CD , LASTUPD_DT  FROM LTI_LENDINFO WHERE PATIENT_NO=@PATIENT_NO AND MNGITEM_CD=@MNGITEM_CD AND SERIAL_NO=@SERIALNO ORDER BY LENDSERIAL_NO DESC ", False)


                db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@SERIALNO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@LENDSERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                'パラメータセット
                db.setVal("@PATIENT_NO", pNo)
                db.setVal("@MNGITEM_CD", pMng)
                db.setVal("@SERIALNO", pSerial)
                db.setVal("@LENDSERIAL_NO", pLendSerial)

                ' The count returned by execQuery is not captured here; existence is decided from
                ' the list below.
                db.execQuery(GetType(BRIVIVEL.datLTI_LENDINFO_OneRec), arr, True)

                Dim cnt As Integer
                ' A list that is Nothing and an empty list are both treated as not found.
                If arr Is Nothing OrElse arr.Count <= 0 Then
                    cnt = 0
                Else
                    cnt = 1
                End If

                ' cnt is an Integer used as a condition, and VB treats any nonzero value as True.
                ' For example, three matching rows give cnt = 1 and return True, while no rows
                ' give 0 and fall through to Return False.
                If cnt Then
                    ' Returning inside Using still disposes db, and the Finally block still runs
                    ' afterwards.
                    Return True
                End If

            End Using

            ' Reached only when no row matched.
            Return False

        Catch ex As Exception

            Throw

        Finally
            arr = Nothing
            i = 0
        End Try

    End Function

    ''' <summary>
    ''' Returns the newest open loan (BACK_DT still null) for a patient, managed item and serial, or
    ''' Nothing if there is none.
    ''' </summary>
    Public Function getLend_BackDtNull(pNo As String, pMng As String, pSerial As Integer) As datLTI_LENDINFO_OneRec

        Dim arr As ArrayList = New ArrayList()

        Try

            ' DBオープン
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                With db
                    ' Sorting by LENDSERIAL_NO in descending order makes the first row the newest
                    ' open loan. For example, with loan serials 1, 2 and 3 where only 2 and 3 lack
                    ' BACK_DT, the list holds 3, then 2, and record 3 is returned.
                    .setSQL("SELECT PATIENT_NO , MNGITEM_CD , SERIAL_NO , LENDSERIAL_NO , SLIP_CD , LENDAIM_CD , LCT_CD , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT , BORROWER_CD , BORROWER_NM , TAKER_CD , TAKER_NM , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2 , LENDCHK1 , LENDCHK2 , LASTUPDUSER_CD , LASTUPD_DT  FROM LTI_LENDINFO WHERE PATIENT_NO=@PATIENT_NO AND MNGITEM_CD=@MNGITEM_CD AND SERIAL_NO=@SERIALNO AND BACK_DT IS NULL ORDER BY LENDSERIAL_NO DESC", False)

                    .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@SERIALNO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                    'パラメータセット
                    .setVal("@PATIENT_NO", pNo)
                    .setVal("@MNGITEM_CD", pMng)
                    ' pSerial is an Integer and is passed to the parameter that is declared as
                    ' NVarChar.
                    .setVal("@SERIALNO", pSerial)

                    .execQuery(GetType(BRIVIVEL.datLTI_LENDINFO_OneRec), arr, True)

                    If arr.Count > 0 Then
                        ' arr.Item(0) is an Object and is converted to datLTI_LENDINFO_OneRec
                        ' implicitly on return; any rows after the first are ignored.
                        Return arr.Item(0)
                    Else
                        ' Callers must check for Nothing, which means the serial has no open loan.
                        Return Nothing

                    End If

                End With
            End Using

        Catch ex As Exception

            Throw

        Finally

            arr = Nothing

        End Try

    End Function

    ''' <summary>
    ''' LendInfoの戻日が空のレコードをLoginInfo,XTM_STAFFテーブルを結合して取ってくる
    ''' </summary>
    ''' <param name="pNo"></param>
    ''' <param name="pMng"></param>
    ''' <param name="pSerial"></param>
    ''' <returns></returns>
    ''' <remarks>選択した患者の管理項目で戻日が空のReccordをとることによりLock状態をハンドリング</remarks>
    Public Function getLend_BackDtNull_Join(pNo As String, pMng As String, pSerial As Integer) As datLTI_LENDINFO_OneRec_Join

        ' Filled with datLTI_LENDINFO_OneRec_Join objects, which carry the joined name columns as
        ' well as the loan fields.
        Dim arr As ArrayList = New ArrayList()

        Try
            ' DBオープン
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                With db
                    .setSQL(" SELECT A.PATIENT_NO ," & _
                            " A.MNGITEM_CD ,B.MNGITEM_NM ," & _
                            " A.SERIAL_NO ,A.LENDSERIAL_NO ,A.SLIP_CD ," & _
                            " A.LENDAIM_CD ,C.LENDAIM_NM ," & _
                            " A.LCT_CD ,A.LCT_NM , A.ISSUE_DT ,A.EXPECTBACK_DT ,A.URGEDBACK_DT ,A.BACK_DT ," & _
                            " A.BORROWER_CD ,A.BORROWER_NM ,A.TAKER_CD , A.TAKER_NM ," & _
                            " A.LENDCLERK_CD ,G.STAFF_NM AS LENDCLERK_NM , A.LENDCMB1, E.CMBCNT_NM AS CMBCNT_NM1," & _
                            " A.LENDCMB2 ,F.CMBCNT_NM AS CMBCNT_NM2," & _
                            " A.PERSONOFBACK_CD ,A.PERSONOFBACK_NM, I.MNGSTATUS_CD," & _
                            " J.FIXED_CD1, J.FIXED_CD2," & _
                            " L.STAFFDIV_CD AS BORROWER_STAFFDIV_CD, M.STAFFDIV_NM AS BORROWER_STAFFDIV_NM," & _
                            " A.BACKCLERK_CD ,H.STAFF_NM AS BACKCLERK_NM," & _
                            " A.REMARKS ,A.LENDTEXT1 ,A.LENDTEXT2 ,A.LENDCHK1 ,A.LENDCHK2 ,A.LASTUPDUSER_CD ,A.LASTUPD_DT," & _
                            " A.APPOINTMENT_DT, A.APPOINTMENT_TIME, A.SUBLETTING_FLG," & _
                            " K.STAFF_NM AS LASTUPDUSER_NM" & _
                            " FROM LTI_LENDINFO A" & _
                            " LEFT JOIN LTM_MNGITEM B ON A.MNGITEM_CD = B.MNGITEM_CD" & _
                            " LEFT JOIN LTM_LENDAIM C ON A.LENDAIM_CD = C.LENDAIM_CD" & _
                            " LEFT JOIN LTM_LENDCMB E ON 'XX' = E.MNGITEM_CD AND E.DIV_CD = @LENDCMB1 AND A.LENDCMB1 = E.CMB_CD" & _
                            " LEFT JOIN LTM_LENDCMB F ON 'XX' = F.MNGITEM_CD AND F.DIV_CD = @LENDCMB2 AND A.LENDCMB2 = F.CMB_CD" & _
                            " LEFT JOIN XTM_STAFF G ON A.LENDCLERK_CD = G.STAFF_CD" & _
                            " LEFT JOIN XTM_STAFF H ON A.BACKCLERK_CD = H.STAFF_CD" & _
                            " LEFT JOIN LTI_MNGITEMINFO I ON A.PATIENT_NO=I.PATIENT_NO AND A.MNGITEM_CD=I.MNGITEM_CD AND A.SERIAL_NO=I.SERIAL_NO" & _
                            " LEFT JOIN LTM_MNGITEMMNGSTATUS J ON I.MNGITEM_CD=J.MNGITEM_CD AND I.MNGSTATUS_CD=J.MNGSTATUS_CD" & _
                            " LEFT JOIN XTM_STAFF K ON A.LASTUPDUSER_CD=K.STAFF_CD" & _
                            " LEFT JOIN XTM_STAFF L ON A.BORROWER_CD = L.STAFF_CD" & _
                            " LEFT JOIN XTM_STAFFDIV M ON L.STAFFDIV_CD = M.STAFFDIV_CD" & _
                            " WHERE A.PATIENT_NO=@PATIENT_NO AND A.MNGITEM_CD=@MNGITEM_CD AND A.SERIAL_NO=@SERIALNO AND A.BACK_DT IS NULL" & _
                            " ORDER BY A.LENDSERIAL_NO DESC", False)

                    .setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@SERIALNO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    ' The combo joins E and F need their DIV_CD parameters declared and bound as
                    ' well as the WHERE parameters, so five parameters are set in total.
                    .setParam("@LENDCMB1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@LENDCMB2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                    'パラメータセット
                    .setVal("@PATIENT_NO", pNo)
                    .setVal("@MNGITEM_CD", pMng)
                    .setVal("@SERIALNO", pSerial)
                    ' Binds the same combo division values as getALL_LendInfo, so the CMBCNT names
                    ' match those returned there.
                    .setVal("@LENDCMB1", CStr(3))
                    .setVal("@LENDCMB2", CStr(4))

                    ' The record type passed here must be the Join class, because the Return below
                    ' converts the first element to datLTI_LENDINFO_OneRec_Join.
                    .execQuery(GetType(BRIVIVEL.datLTI_LENDINFO_OneRec_Join), arr, True)

                    If arr.Count > 0 Then
                        ' Only the newest open loan is returned, including its joined names; if a
                        ' LEFT JOIN found no match, those name fields are null.
                        Return arr.Item(0)
                    Else
                        Return Nothing

                    End If

                End With
            End Using

        Catch ex As Exception

            Throw

        Finally

            arr = Nothing

        End Try

    End Function

    ''' <summary>
    ''' 一致するデータをすべて取得
    ''' </summary>
    ''' <param name="pNo"></param>
    ''' <param name="pMng"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function chkLendInfoData(pNo As String, pMng As String, pSerial As String, pLendSerial As String) As ArrayList

        ' Returned to the caller after execQuery adds the matching rows to it.
        Dim arr As ArrayList = New ArrayList()

        Dim i As Long

        Try

            ' DBオープン
            Using db As TELREMEX.clsDB = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                ' Same filter and newest-first order as chkLendInfoFind, but every matching row is
                ' returned instead of a Boolean; here pSerial arrives as a String.
                db.setSQL("SELECT PATIENT_NO , MNGITEM_CD , SERIAL_NO , LENDSERIAL_NO , SLIP_CD , LENDAIM_CD , LCT_CD , ISSUE_DT , EXPECTBACK_DT , URGEDBACK_DT , BACK_DT , BORROWER_CD , BORROWER_NM , TAKER_CD , TAKER_NM , LENDCLERK_CD , PERSONOFBACK_CD , BACKCLERK_CD , REMARKS , LENDCMB1 , LENDCMB2 , LENDTEXT1 , LENDTEXT2 , LENDCHK1 , LENDCHK2 , LASTUPDUSER_CD , LASTUPD_DT  FROM LTI_LENDINFO WHERE PATIENT_NO=@PATIENT_NO AND MNGITEM_CD=@MNGITEM_CD AND SERIAL_NO=@SERIALNO ORDER BY LENDSERIAL_NO DESC ", False)
                db.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@SERIALNO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@LENDSERIAL_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                'パラメータセット
                db.setVal("@PATIENT_NO", pNo)
                db.setVal("@MNGITEM_CD", pMng)
                db.setVal("@SERIALNO", pSerial)
                db.setVal("@LENDSERIAL_NO", pLendSerial)

                ' Each row becomes a datLTI_LENDINFO_OneRec in arr, in descending LENDSERIAL_NO
                ' order, so arr.Item(0) is the latest loan of that serial.
                i = db.execQuery(GetType(BRIVIVEL.datLTI_LENDINFO_OneRec), arr, True)

            End Using


        Catch ex As Exception

            Throw

        Finally

            i = 0

        End Try

        ' Returned after the Using block has closed the database, so the records in the list no
        ' longer depend on that connection object.
        Return arr


    End Function

End Class
