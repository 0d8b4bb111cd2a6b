Imports TELREMEX
Imports TELREMEX.clsSysMst

''' <summary>
''' Data-access class for managed-item records in LTI_MNGITEMINFO. It reads them as typed records in
''' an ArrayList, as a single record, or as a DataTable joined to master and patient tables. It also
''' checks for existence, child rows and duplicate history numbers, and finds the highest serial
''' number. The methods that query the database each open their own clsDB inside a Using block, so
''' no connection is held between calls. The only instance state is the disposed flag and the
''' hashtable behind CSVFILEREC.
''' </summary>
Public NotInheritable Class clsLTI_MNGITEMINFO
    Implements IDisposable

    ''' <summary>
    ''' Set to True by Dispose and never read by the query methods, so calling a query after Dispose
    ''' still opens a fresh clsDB and runs normally.
    ''' </summary>
    Protected disposed As Boolean

    ''' <summary>
    ''' Backing store for the CSVFILEREC property; no other member of this class reads or writes it.
    ''' </summary>
    Private htCsvFileRec As Hashtable

    ''' <summary>
    '''管理物情報データアクセスクラスの破棄を行う
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        ' The class holds no open connection or other resource between calls, so this block
        ' releases nothing; disposing only records the flag, and repeated calls just set it again.
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

    ''' <summary>
    ''' データアクセスクラス破棄を行う
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passes True to mark this as an explicit dispose rather than one reached from
        ' finalization.
        Dispose(True)
        ' Tells the runtime not to run a finalizer for this instance once it has been disposed
        ' explicitly.
        GC.SuppressFinalize(Me)
    End Sub


    ''' <summary>
    ''' 管理物情報データアクセスクラスインスタンス生成処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' A new instance starts undisposed and has no CSV hashtable until CSVFILEREC is assigned.
        disposed = False
    End Sub

    ''' <summary>
    ''' Returns every LTI_MNGITEMINFO row for the patient, each mapped to a
    ''' datLTI_MNGITEMINFO_OneRec. The list is empty, not Nothing, when the patient has no rows.
    ''' </summary>
    Public Function getMngiteminfoPatientOneRec(ByVal pNo As String) As ArrayList
        Dim db_reccnt As Long

        ' Created before the query so the method returns an empty list rather than Nothing when
        ' nothing matches.
        Dim arl As New ArrayList

        Try

            ' The Using block disposes the clsDB when the query finishes or when an exception is
            ' rethrown below.
            Using db As New clsDB(ctlConfigData, False)
                ' Selects the base columns of the table, with no join, filtered only by patient
                ' number. Within a patient the rows may span several managed-item codes and serial
                ' numbers.
                db.setSQL(" SELECT PATIENT_NO , MNGITEM_CD , " & _
                                " SERIAL_NO , BYOREKI_NO , DIV1_CD , DIV2_CD , " & _
                                " FIRSTRECEIVING_DT , LASTRECEIVING_DT , RECIPIENT_CD , " & _
                                " KEEPLCT_CD , MNGSTATUS_CD , REMARKS , " & _
                                " DATE1 , DATE2 , " & _
                                " DOCTOR_CD , " & _
                                " MNGITEMCMB1 , MNGITEMCMB2 , " & _
                                " MNGITEMTEXT1 , MNGITEMTEXT2 , " & _
                                " MNGITEMCHK1 , MNGITEMCHK2 , MNGITEMCHK3 , MNGITEMCHK4 , " & _
                                " VOLUMEKEY , " & _
                                " LASTUPDUSER_CD , LASTUPD_DT " & _
                        "  FROM LTI_MNGITEMINFO" & _
                        " WHERE  PATIENT_NO = " & " @PATIENT_NO", False)

                ' Each parameter is declared with its type before its value is set; every query in
                ' this class keeps that order, followed by the execute call.
                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                'パラメータへの設定
                db.setVal("@PATIENT_NO", pNo)

                ' execQuery fills arl with one typed record per row and returns the row count.
                db_reccnt = db.execQuery(GetType(datLTI_MNGITEMINFO_OneRec), arl, True)
            End Using

        Catch ex As Exception

            ' A bare Throw rethrows the exception with its original stack trace, so callers see
            ' the clsDB failure unchanged.
            Throw

        Finally

            db_reccnt = 0

        End Try

        ' Holds whatever execQuery added, possibly zero records.
        Return arl

    End Function

    ''' <summary>
    ''' Overload that narrows the patient's rows to one managed-item code. It can still return
    ''' several records, one per serial number of that item.
    ''' </summary>
    Public Function getMngiteminfoPatientOneRec(ByVal pNo As String, ByVal pMngItemCd As String) As ArrayList
        Dim db_reccnt As Long

        Dim arl As New ArrayList
        ' Used only to convert the item code before it is bound as a parameter.
        Dim obj As New clsCom

        Try

            Using db As New clsDB(ctlConfigData, False)
                ' The #JOUKEN# placeholder is replaced at once with a fixed AND clause on
                ' MNGITEM_CD. The resulting SQL is the base query plus that one condition, and no
                ' caller text enters it.
                db.setSQL((" SELECT PATIENT_NO , MNGITEM_CD , " & _
                                " SERIAL_NO , BYOREKI_NO , DIV1_CD , DIV2_CD , " & _
                                " FIRSTRECEIVING_DT , LASTRECEIVING_DT , RECIPIENT_CD , " & _
                                " KEEPLCT_CD , MNGSTATUS_CD , REMARKS , " & _
                                " DATE1 , DATE2 , " & _
                                " DOCTOR_CD , " & _
                                " MNGITEMCMB1 , MNGITEMCMB2 , " & _
                                " MNGITEMTEXT1 , MNGITEMTEXT2 , " & _
                                " MNGITEMCHK1 , MNGITEMCHK2 , MNGITEMCHK3 , MNGITEMCHK4 , " & _
                                " VOLUMEKEY , " & _
                                " LASTUPDUSER_CD , LASTUPD_DT " & _
                        "  FROM LTI_MNGITEMINFO" & _
                        " WHERE  PATIENT_NO = " & " @PATIENT_NO#JOUKEN#").Replace("#JOUKEN#", " AND MNGITEM_CD=@MNGITEM_CD "), False)


                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                ' Both parameters are declared before either value is set, matching the order used
                ' in the single-parameter overload.
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)

                'パラメータへの設定
                db.setVal("@PATIENT_NO", pNo)
                ' The patient number is bound as given, but the item code first passes through
                ' clsCom.getDtItmValue. Its returned value, not pMngItemCd itself, is what the
                ' query compares.
                db.setVal("@MNGITEM_CD", obj.getDtItmValue(pMngItemCd))

                ' The count is returned by execQuery but not used for the result; the list itself
                ' is returned below.
                db_reccnt = db.execQuery(GetType(datLTI_MNGITEMINFO_OneRec), arl, True)
            End Using

        Catch ex As Exception

            Throw

        Finally

            db_reccnt = 0

        End Try

        Return arl

    End Function

    ''' <summary>
    ''' Fetches one managed-item record by its full key (patient, item code, serial number),
    ''' together with the item's master settings and resolved category names. Returns Nothing when
    ''' no row matches.
    ''' </summary>
    Public Function getMngiteminfoJoinOneRec(ByVal pPatientNo As String, ByVal pMngItem As String, ByVal pSerialNo As Integer) As datLTI_MNGITEMINFO_Join_OneRec
        Dim db_cnt As Long

        Dim arl As New ArrayList

        Dim datMm As datLTI_MNGITEMINFO_Join_OneRec


        Try

            Using db As New clsDB(ctlConfigData, False)

                ' The LEFT JOINs keep the record even when the LTM_MNGITEM, LTM_DIV1 or LTM_DIV2
                ' row is missing; the master columns then come back NULL. The CASE columns pick
                ' each category name depending on the item's DIVnTEXT_FLG. When the flag equals
                ' @TEXTTYPE or @DATETYPE, the stored code is itself the display text. For example,
                ' DIV1TEXT_FLG = 1 and DIV1_CD = 'ABC' give DIV1_NM = 'ABC' and a NULL
                ' DIV1_DSPORDER. Any other flag takes the name, order and fixed code from the
                ' LTM_DIV1 row.
                db.setSQL(" SELECT A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.BYOREKI_NO," & _
                                 " A.DIV1_CD,A.DIV2_CD,A.FIRSTRECEIVING_DT,A.LASTRECEIVING_DT," & _
                                 " A.RECIPIENT_CD,A.KEEPLCT_CD,A.MNGSTATUS_CD," & _
                                 " A.REMARKS,A.DATE1,A.DATE2,A.DOCTOR_CD," & _
                                 " A.MNGITEMCMB1,A.MNGITEMCMB2,A.MNGITEMTEXT1,A.MNGITEMTEXT2," & _
                                 " A.MNGITEMCHK1,A.MNGITEMCHK2,A.MNGITEMCHK3,A.MNGITEMCHK4," & _
                                 " A.VOLUMEKEY," & _
                                 " B.MNGITEM_NM,B.MNGITEM_RNM," & _
                                 " B.DIV1TITLE,B.DIV1TITLE_RNM,B.DIV1TEXT_FLG," & _
                                 " B.DIV2TITLE,B.DIV2TITLE_RNM,B.DIV2TEXT_FLG," & _
                                 " B.DATE1TITLE,B.DATE1TITLE_RNM,B.DATE1NEED_FLG," & _
                                 " B.DATE2TITLE,B.DATE2TITLE_RNM,B.DATE2NEED_FLG," & _
                                 " B.BYOREKINONEED_FLG," & _
                                 " B.MNGITEMCMB1TITLE,B.MNGITEMCMB1TITLE_RNM,B.MNGITEMCMB2TITLE,B.MNGITEMCMB2TITLE_RNM," & _
                                 " B.MNGITEMTEXT1TITLE,B.MNGITEMTEXT1TITLE_RNM,B.MNGITEMTEXT2TITLE,B.MNGITEMTEXT2TITLE_RNM," & _
                                 " B.MNGITEMCHK1TITLE,B.MNGITEMCHK1TITLE_RNM,B.MNGITEMCHK1TITLE1," & _
                                 " B.MNGITEMCHK2TITLE,B.MNGITEMCHK2TITLE_RNM,B.MNGITEMCHK2TITLE1," & _
                                 " B.MNGITEMCHK3TITLE,B.MNGITEMCHK3TITLE_RNM,B.MNGITEMCHK3TITLE1," & _
                                 " B.MNGITEMCHK4TITLE,B.MNGITEMCHK4TITLE_RNM,B.MNGITEMCHK4TITLE1," & _
                                 " B.COLOR_CD_R AS MNGITEM_COLOR_R,B.COLOR_CD_G AS MNGITEM_COLOR_G,B.COLOR_CD_B AS MNGITEM_COLOR_B," & _
                                 " B.DSPORDER AS MNGITEM_DSPORDER,B.FIXED_CD1 AS MNGITEM_FIXED_CD1," & _
                                 " B.BYOREKITITLE,B.BYOREKITITLE_RNM,B.DOCTORDSP_FLG,B.MNGITEMTEXT3TITLE,B.MNGITEMTEXT3TITLE_RNM, " & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_NM END DIV1_NM," & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_RNM END DIV1_RNM," & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.DSPORDER END DIV1_DSPORDER," & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.FIXED_CD1 END DIV1_FIXED_CD1," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_NM END DIV2_NM," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_RNM END DIV2_RNM," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.DSPORDER END DIV2_DSPORDER," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.FIXED_CD1 END DIV2_FIXED_CD1" & _
                          " FROM LTI_MNGITEMINFO A" & _
                          " LEFT JOIN LTM_MNGITEM B ON A.MNGITEM_CD=B.MNGITEM_CD" & _
                          " LEFT JOIN LTM_DIV1 C ON A.MNGITEM_CD=C.MNGITEM_CD AND A.DIV1_CD=C.DIV1_CD" & _
                          " LEFT JOIN LTM_DIV2 D ON A.MNGITEM_CD=D.MNGITEM_CD AND A.DIV2_CD=D.DIV2_CD" & _
                          " WHERE A.PATIENT_NO = " & " @PATIENT_NO" & _
                          " AND A.MNGITEM_CD = @MNGITEM_CD" & _
                          " AND A.SERIAL_NO = @SERIAL_NO", False)


                db.setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@SERIAL_NO", clsDB.Enum_dbType.dbNVarChar)
                ' These two constants are the flag values compared with DIV1TEXT_FLG and
                ' DIV2TEXT_FLG in the CASE expressions.
                db.setParam("@TEXTTYPE", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@DATETYPE", clsDB.Enum_dbType.dbInt)

                db.setVal("@PATIENT_NO", pPatientNo)
                db.setVal("@MNGITEM_CD", pMngItem)
                db.setVal("@SERIAL_NO", pSerialNo)
                ' 1 and 2 are the two flag values for which the stored category code is shown as
                ' is instead of being looked up in LTM_DIV1 or LTM_DIV2.
                db.setVal("@TEXTTYPE", 1)
                db.setVal("@DATETYPE", 2, False)

                ' The returned row count decides between the first record and Nothing.
                db_cnt = db.execQuery(GetType(datLTI_MNGITEMINFO_Join_OneRec), arl, True)

                ' Only the first record is returned. Any further rows the joins produce for the
                ' same key are discarded.
                If db_cnt > 0 Then
                    datMm = arl(0)

                    ' Returning here still runs the Using disposal and the Finally block before
                    ' control leaves the method.
                    Return datMm
                Else

                    ' Callers must test for Nothing; no exception signals a missing record.
                    Return Nothing
                End If

            End Using
        Catch ex As Exception
            Throw
        Finally
            db_cnt = 0
            arl = Nothing
        End Try
    End Function

    ''' <summary>
    ''' DataTable counterpart of the single-argument getMngiteminfoPatientOneRec: same columns and
    ''' filter, but read through the Da methods into an untyped table.
    ''' </summary>
    Public Function getMngiteminfoDaPatientOneRec(ByVal pNo As String) As DataTable
        ' Returned as an empty table with no rows when the patient has no records.
        Dim dt As New DataTable
        Try
            Using db As New clsDB(ctlConfigData, False)
                ' The Da variants (setSQLDa, setParamDa, setValDa, execQueryDa) are used as one
                ' group; the record-list variants are not mixed into this query.
                db.setSQLDa(" SELECT PATIENT_NO , MNGITEM_CD , " & _
                                " SERIAL_NO , BYOREKI_NO , DIV1_CD , DIV2_CD , " & _
                                " FIRSTRECEIVING_DT , LASTRECEIVING_DT , RECIPIENT_CD , " & _
                                " KEEPLCT_CD , MNGSTATUS_CD , REMARKS , " & _
                                " DATE1 , DATE2 , " & _
                                " DOCTOR_CD , " & _
                                " MNGITEMCMB1 , MNGITEMCMB2 , " & _
                                " MNGITEMTEXT1 , MNGITEMTEXT2 , " & _
                                " MNGITEMCHK1 , MNGITEMCHK2 , MNGITEMCHK3 , MNGITEMCHK4 , " & _
                                " VOLUMEKEY , " & _
                                " LASTUPDUSER_CD , LASTUPD_DT " & _
                        "  FROM LTI_MNGITEMINFO" & _
                        " WHERE  PATIENT_NO = " & " @PATIENT_NO", False)

                'パラメータ
                db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                'パラメータへの設定
                db.setValDa("@PATIENT_NO", pNo)

                ' Fills dt in place; the table object created above is the one returned.
                db.execQueryDa(dt)

            End Using
        Catch ex As Exception
            Throw
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Fetches one managed-item record by full key and joins it to every master table this class
    ''' uses, returning the result as a DataTable. The table has zero rows when the key does not
    ''' exist.
    ''' </summary>
    Public Function getAllJoin_MngitemOneRec(ByVal pPatientNo As String, ByVal pMngitem As String, ByVal pSerial As Integer) As DataTable
        ' Returned even when empty, so callers check Rows.Count rather than Nothing.
        Dim dt As New DataTable

        Try
            Using db As New clsDB(ctlConfigData, False)
                ' The inner SELECT narrows LTI_MNGITEMINFO to the single keyed row before the
                ' fifteen LEFT JOINs run. VOLUMEKEY_PARENT equals VOLUMEKEY, or SERIAL_NO when
                ' VOLUMEKEY is NULL. For example, serial 5 with no VOLUMEKEY gives 5, and serial 7
                ' with VOLUMEKEY 5 also gives 5, so a record and those pointing to it share one
                ' value. Staff table G resolves the recipient and H the doctor; K/L and M/N hang
                ' off G and H. Patient details come from O, and the gender name from P through O.
                db.setSQLDa(" SELECT A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.BYOREKI_NO," & _
                                 " A.DIV1_CD,A.DIV2_CD,A.FIRSTRECEIVING_DT,A.LASTRECEIVING_DT," & _
                                 " A.RECIPIENT_CD,A.KEEPLCT_CD,A.MNGSTATUS_CD," & _
                                 " A.REMARKS,A.DATE1,A.DATE2,A.DOCTOR_CD," & _
                                 " A.MNGITEMCMB1,A.MNGITEMCMB2,A.MNGITEMTEXT1,A.MNGITEMTEXT2," & _
                                 " A.MNGITEMCHK1,A.MNGITEMCHK2,A.MNGITEMCHK3,A.MNGITEMCHK4," & _
                                 " A.VOLUMEKEY,CASE WHEN A.VOLUMEKEY IS NULL THEN A.SERIAL_NO ELSE A.VOLUMEKEY END VOLUMEKEY_PARENT, A.PERM_PRESERV_FLG," & _
                                 " B.MNGITEM_NM,B.MNGITEM_RNM," & _
                                 " B.DIV1TITLE,B.DIV1TITLE_RNM,B.DIV1TEXT_FLG," & _
                                 " B.DIV2TITLE,B.DIV2TITLE_RNM,B.DIV2TEXT_FLG," & _
                                 " B.DATE1TITLE,B.DATE1TITLE_RNM,B.DATE1NEED_FLG," & _
                                 " B.DATE2TITLE,B.DATE2TITLE_RNM,B.DATE2NEED_FLG," & _
                                 " B.BYOREKINONEED_FLG," & _
                                 " B.MNGITEMCMB1TITLE,B.MNGITEMCMB1TITLE_RNM,B.MNGITEMCMB2TITLE,B.MNGITEMCMB2TITLE_RNM," & _
                                 " B.MNGITEMTEXT1TITLE,B.MNGITEMTEXT1TITLE_RNM,B.MNGITEMTEXT2TITLE,B.MNGITEMTEXT2TITLE_RNM," & _
                                 " B.MNGITEMCHK1TITLE,B.MNGITEMCHK1TITLE_RNM,B.MNGITEMCHK1TITLE1," & _
                                 " B.MNGITEMCHK2TITLE,B.MNGITEMCHK2TITLE_RNM,B.MNGITEMCHK2TITLE1," & _
                                 " B.MNGITEMCHK3TITLE,B.MNGITEMCHK3TITLE_RNM,B.MNGITEMCHK3TITLE1," & _
                                 " B.MNGITEMCHK4TITLE,B.MNGITEMCHK4TITLE_RNM,B.MNGITEMCHK4TITLE1," & _
                                 " B.COLOR_CD_R AS MNGITEM_COLOR_R,B.COLOR_CD_G AS MNGITEM_COLOR_G,B.COLOR_CD_B AS MNGITEM_COLOR_B," & _
                                 " B.DSPORDER AS MNGITEM_DSPORDER,B.FIXED_CD1 AS MNGITEM_FIXED_CD1," & _
                                 " B.BYOREKITITLE,B.BYOREKITITLE_RNM,B.DOCTORDSP_FLG,B.MNGITEMTEXT3TITLE,B.MNGITEMTEXT3TITLE_RNM, " & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_NM END DIV1_NM," & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_RNM END DIV1_RNM," & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.DSPORDER END DIV1_DSPORDER," & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.FIXED_CD1 END DIV1_FIXED_CD1," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_NM END DIV2_NM," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_RNM END DIV2_RNM," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.DSPORDER END DIV2_DSPORDER," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.FIXED_CD1 END DIV2_FIXED_CD1," & _
                                 " E.KEEPLCT_NM,E.KEEPLCT_RNM,E.DSPORDER AS KEEPLCT_DSPORDER,E.FIXED_CD1 AS KEEPLCT_FIXED_CD1," & _
                                 " F.MNGSTATUS_NM,F.MNGSTATUS_RNM,F.COLOR_CD_R AS STATUS_COLOR_R,F.COLOR_CD_G AS STATUS_COLOR_G,F.COLOR_CD_B AS STATUS_COLOR_B," & _
                                 " F.DSPORDER AS STATUS_DSPORDER,F.FIXED_CD1 AS STATUS_FIXED_CD1,F.FIXED_CD2 AS STATUS_FIXED_CD2," & _
                                 " G.STAFF_NM AS REP_STAFF_NM,G.STAFF_KNM AS REP_STAFF_KNM,G.STAFFDIV_CD AS REP_SATFF_DIV,G.STAFFOPK_CD AS REP_STAFF_OPK," & _
                                 " G.NONDSP_FLG AS REP_NONDSP_FLG,G.DSPORDER AS REP_DSPORDER,G.NONPRINT_FLG AS REP_NONPRINT_FLG," & _
                                 " H.STAFF_NM AS DOC_STAFF_NM,H.STAFF_KNM AS DOC_STAFF_KNM,H.STAFFDIV_CD AS DOC_SATFF_DIV,H.STAFFOPK_CD AS DOC_STAFF_OPK," & _
                                 " H.NONDSP_FLG AS DOC_NONDSP_FLG,H.DSPORDER AS DOC_DSPORDER,H.NONPRINT_FLG AS DOC_NONPRINT_FLG," & _
                                 " I.CMBCNT_NM AS LENDCMB1_NM,I.CMBCNT_RNM AS LENDCMB1_RNM,I.DSPORDER AS LENDCMB1_DSPORDER," & _
                                 " J.CMBCNT_NM AS LENDCMB2_NM,J.CMBCNT_RNM AS LENDCMB2_RNM,J.DSPORDER AS LENDCMB2_DSPORDER," & _
                                 " K.STAFFDIV_NM AS REP_DIV_NM,K.STAFFDIV_RNM AS REP_DIV_RNM,K.NONDSP_FLG AS REP_DIV_NONDSP,K.DSPORDER AS REP_DIV_DSPORDER," & _
                                 " L.STAFFDIV_NM AS DOC_DIV_NM,L.STAFFDIV_RNM AS DOC_DIV_RNM,L.NONDSP_FLG AS DOC_DIV_NONDSP,L.DSPORDER AS DOC_DIV_DSPORDER," & _
                                 " M.STAFFOPK_NM AS REP_OPK_NM,M.STAFFOPK_RNM AS REP_OPK_RNM,M.DSPORDER AS REP_OPK_DSPORDER,M.FIXED_CD1 AS REP_FIXED_CD1," & _
                                 " N.STAFFOPK_NM AS DOC_OPK_NM,N.STAFFOPK_RNM AS DOC_OPK_RNM,N.DSPORDER AS DOC_OPK_DSPORDER,N.FIXED_CD1 AS DOC_FIXED_CD1," & _
                                 " O.PATIENT_NM,O.PATIENT_KNM,O.PREVIOUS1_NM,O.PREVIOUS1_KNM,O.PREVIOUS2_NM,O.PREVIOUS2_KNM," & _
                                 " O.GENDER_CD,O.BIRTH_DT,O.FIRSTHSPVST_DT,O.LASTHSPVST_DT,O.LASTLEFTHSP_DT,O.NEW_REG_DT,O.DATA_CAPTURE_DT,O.REMARKS AS PAT_REMARKS," & _
                                 " P.GENDER_NM" & _
                                 " FROM (" & _
                                 "     SELECT * FROM LTI_MNGITEMINFO" & _
                                 "     WHERE PATIENT_NO=@PATIENT_NO" & _
                                 "     AND   MNGITEM_CD=@MNGITEM_CD" & _
                                 "     AND   SERIAL_NO=@SERIAL_NO" & _
                                  " )A" & _
                          " LEFT JOIN LTM_MNGITEM B ON A.MNGITEM_CD=B.MNGITEM_CD" & _
                          " LEFT JOIN LTM_DIV1 C ON A.MNGITEM_CD=C.MNGITEM_CD AND A.DIV1_CD=C.DIV1_CD" & _
                          " LEFT JOIN LTM_DIV2 D ON A.MNGITEM_CD=D.MNGITEM_CD AND A.DIV2_CD=D.DIV2_CD" & _
                          " LEFT JOIN LTM_MNGITEMKEEPLCT E ON A.MNGITEM_CD=E.MNGITEM_CD AND A.KEEPLCT_CD=E.KEEPLCT_CD" & _
                          " LEFT JOIN LTM_MNGITEMMNGSTATUS F ON A.MNGITEM_CD=F.MNGITEM_CD AND A.MNGSTATUS_CD=F.MNGSTATUS_CD" & _
                          " LEFT JOIN XTM_STAFF G ON A.RECIPIENT_CD=G.STAFF_CD" & _
                          " LEFT JOIN XTM_STAFF H ON A.DOCTOR_CD=H.STAFF_CD" & _
                          " LEFT JOIN LTM_LENDCMB I ON A.MNGITEM_CD=I.MNGITEM_CD AND I.DIV_CD=@LENDCMB1 AND A.MNGITEMCMB1=I.CMB_CD" & _
                          " LEFT JOIN LTM_LENDCMB J ON A.MNGITEM_CD=J.MNGITEM_CD AND J.DIV_CD=@LENDCMB2 AND A.MNGITEMCMB2=J.CMB_CD" & _
                          " LEFT JOIN XTM_STAFFDIV K ON G.STAFFDIV_CD=K.STAFFDIV_CD" & _
                          " LEFT JOIN XTM_STAFFDIV L ON H.STAFFDIV_CD=L.STAFFDIV_CD" & _
                          " LEFT JOIN XTM_STAFFOPK M ON G.STAFFOPK_CD=M.STAFFOPK_CD" & _
                          " LEFT JOIN XTM_STAFFOPK N ON H.STAFFOPK_CD=N.STAFFOPK_CD" & _
                          " LEFT JOIN QUAVOTEC_BASICINFO O ON A.PATIENT_NO=O.PATIENT_NO" & _
                          " LEFT JOIN XTM_GENDER P ON O.GENDER_CD=P.GENDER_CD", False)

                ' Both flag parameters are integers here, compared against DIV1TEXT_FLG and
                ' DIV2TEXT_FLG in the CASE columns.
                db.setParamDa("@TEXTTYPE", clsDB.Enum_dbType.dbInt)
                db.setParamDa("@DATETYPE", clsDB.Enum_dbType.dbInt)
                db.setParamDa("@LENDCMB1", clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@LENDCMB2", clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                ' The serial number is bound as an integer to match SERIAL_NO in the inner filter.
                db.setParamDa("@SERIAL_NO", clsDB.Enum_dbType.dbInt)
                db.setValDa("@TEXTTYPE", 1, False)
                db.setValDa("@DATETYPE", 2, False)
                db.setValDa("@LENDCMB1", "1")
                db.setValDa("@LENDCMB2", "2")
                db.setValDa("@PATIENT_NO", pPatientNo)
                db.setValDa("@MNGITEM_CD", pMngitem)
                db.setValDa("@SERIAL_NO", pSerial, False)

                ' Fills dt with at most the rows produced for the single keyed record.
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Runs the same fully joined SELECT as getAllJoin_MngitemOneRec over the whole table, with an
    ''' optional caller-supplied tail. The default empty string returns every record in
    ''' LTI_MNGITEMINFO.
    ''' </summary>
    Public Function getALL_MngInfo(Optional ByVal strWhere As String = "") As DataTable
        Dim dt As New DataTable

        Try
            Using db As New clsDB(ctlConfigData, False)
                ' strWhere replaces #JOUKEN# verbatim after the last join. It must therefore be a
                ' complete clause, such as one starting with WHERE or ORDER BY, and may refer to
                ' aliases A through P. Only @TEXTTYPE, @DATETYPE, @LENDCMB1 and @LENDCMB2 are
                ' bound below, so the text cannot rely on any other parameter.
                db.setSQLDa((" SELECT A.PATIENT_NO,A.MNGITEM_CD,A.SERIAL_NO,A.BYOREKI_NO," & _
                                 " A.DIV1_CD,A.DIV2_CD,A.FIRSTRECEIVING_DT,A.LASTRECEIVING_DT," & _
                                 " A.RECIPIENT_CD,A.KEEPLCT_CD,A.MNGSTATUS_CD," & _
                                 " A.REMARKS,A.DATE1,A.DATE2,A.DOCTOR_CD," & _
                                 " A.MNGITEMCMB1,A.MNGITEMCMB2,A.MNGITEMTEXT1,A.MNGITEMTEXT2," & _
                                 " A.MNGITEMCHK1,A.MNGITEMCHK2,A.MNGITEMCHK3,A.MNGITEMCHK4," & _
                                 " A.VOLUMEKEY,CASE WHEN A.VOLUMEKEY IS NULL THEN A.SERIAL_NO ELSE A.VOLUMEKEY END VOLUMEKEY_PARENT, A.PERM_PRESERV_FLG," & _
                                 " B.MNGITEM_NM,B.MNGITEM_RNM," & _
                                 " B.DIV1TITLE,B.DIV1TITLE_RNM,B.DIV1TEXT_FLG," & _
                                 " B.DIV2TITLE,B.DIV2TITLE_RNM,B.DIV2TEXT_FLG," & _
                                 " B.DATE1TITLE,B.DATE1TITLE_RNM,B.DATE1NEED_FLG," & _
                                 " B.DATE2TITLE,B.DATE2TITLE_RNM,B.DATE2NEED_FLG," & _
                                 " B.BYOREKINONEED_FLG," & _
                                 " B.MNGITEMCMB1TITLE,B.MNGITEMCMB1TITLE_RNM,B.MNGITEMCMB2TITLE,B.MNGITEMCMB2TITLE_RNM," & _
                                 " B.MNGITEMTEXT1TITLE,B.MNGITEMTEXT1TITLE_RNM,B.MNGITEMTEXT2TITLE,B.MNGITEMTEXT2TITLE_RNM," & _
                                 " B.MNGITEMCHK1TITLE,B.MNGITEMCHK1TITLE_RNM,B.MNGITEMCHK1TITLE1," & _
                                 " B.MNGITEMCHK2TITLE,B.MNGITEMCHK2TITLE_RNM,B.MNGITEMCHK2TITLE1," & _
                                 " B.MNGITEMCHK3TITLE,B.MNGITEMCHK3TITLE_RNM,B.MNGITEMCHK3TITLE1," & _
                                 " B.MNGITEMCHK4TITLE,B.MNGITEMCHK4TITLE_RNM,B.MNGITEMCHK4TITLE1," & _
                                 " B.COLOR_CD_R AS MNGITEM_COLOR_R,B.COLOR_CD_G AS MNGITEM_COLOR_G,B.COLOR_CD_B AS MNGITEM_COLOR_B," & _
                                 " B.DSPORDER AS MNGITEM_DSPORDER,B.FIXED_CD1 AS MNGITEM_FIXED_CD1," & _
                                 " B.BYOREKITITLE,B.BYOREKITITLE_RNM,B.DOCTORDSP_FLG,B.MNGITEMTEXT3TITLE,B.MNGITEMTEXT3TITLE_RNM, " & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_NM END DIV1_NM," & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN A.DIV1_CD ELSE C.DIV1_RNM END DIV1_RNM," & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.DSPORDER END DIV1_DSPORDER," & _
                                 " CASE WHEN B.DIV1TEXT_FLG=@TEXTTYPE OR B.DIV1TEXT_FLG=@DATETYPE THEN NULL ELSE C.FIXED_CD1 END DIV1_FIXED_CD1," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_NM END DIV2_NM," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN A.DIV2_CD ELSE D.DIV2_RNM END DIV2_RNM," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.DSPORDER END DIV2_DSPORDER," & _
                                 " CASE WHEN B.DIV2TEXT_FLG=@TEXTTYPE OR B.DIV2TEXT_FLG=@DATETYPE THEN NULL ELSE D.FIXED_CD1 END DIV2_FIXED_CD1," & _
                                 " E.KEEPLCT_NM,E.KEEPLCT_RNM,E.DSPORDER AS KEEPLCT_DSPORDER,E.FIXED_CD1 AS KEEPLCT_FIXED_CD1," & _
                                 " F.MNGSTATUS_NM,F.MNGSTATUS_RNM,F.COLOR_CD_R AS STATUS_COLOR_R,F.COLOR_CD_G AS STATUS_COLOR_G,F.COLOR_CD_B AS STATUS_COLOR_B," & _
                                 " F.DSPORDER AS STATUS_DSPORDER,F.FIXED_CD1 AS STATUS_FIXED_CD1,F.FIXED_CD2 AS STATUS_FIXED_CD2," & _
                                 " G.STAFF_NM AS REP_STAFF_NM,G.STAFF_KNM AS REP_STAFF_KNM,G.STAFFDIV_CD AS REP_SATFF_DIV,G.STAFFOPK_CD AS REP_STAFF_OPK," & _
                                 " G.NONDSP_FLG AS REP_NONDSP_FLG,G.DSPORDER AS REP_DSPORDER,G.NONPRINT_FLG AS REP_NONPRINT_FLG," & _
                                 " H.STAFF_NM AS DOC_STAFF_NM,H.STAFF_KNM AS DOC_STAFF_KNM,H.STAFFDIV_CD AS DOC_SATFF_DIV,H.STAFFOPK_CD AS DOC_STAFF_OPK," & _
                                 " H.NONDSP_FLG AS DOC_NONDSP_FLG,H.DSPORDER AS DOC_DSPORDER,H.NONPRINT_FLG AS DOC_NONPRINT_FLG," & _
                                 " I.CMBCNT_NM AS LENDCMB1_NM,I.CMBCNT_RNM AS LENDCMB1_RNM,I.DSPORDER AS LENDCMB1_DSPORDER," & _
                                 " J.CMBCNT_NM AS LENDCMB2_NM,J.CMBCNT_RNM AS LENDCMB2_RNM,J.DSPORDER AS LENDCMB2_DSPORDER," & _
                                 " K.STAFFDIV_NM AS REP_DIV_NM,K.STAFFDIV_RNM AS REP_DIV_RNM,K.NONDSP_FLG AS REP_DIV_NONDSP,K.DSPORDER AS REP_DIV_DSPORDER," & _
                                 " L.STAFFDIV_NM AS DOC_DIV_NM,L.STAFFDIV_RNM AS DOC_DIV_RNM,L.NONDSP_FLG AS DOC_DIV_NONDSP,L.DSPORDER AS DOC_DIV_DSPORDER," & _
                                 " M.STAFFOPK_NM AS REP_OPK_NM,M.STAFFOPK_RNM AS REP_OPK_RNM,M.DSPORDER AS REP_OPK_DSPORDER,M.FIXED_CD1 AS REP_FIXED_CD1," & _
                                 " N.STAFFOPK_NM AS DOC_OPK_NM,N.STAFFOPK_RNM AS DOC_OPK_RNM,N.DSPORDER AS DOC_OPK_DSPORDER,N.FIXED_CD1 AS DOC_FIXED_CD1," & _
                                 " O.PATIENT_NM,O.PATIENT_KNM,O.PREVIOUS1_NM,O.PREVIOUS1_KNM,O.PREVIOUS2_NM,O.PREVIOUS2_KNM," & _
                                 " O.GENDER_CD,O.BIRTH_DT,O.FIRSTHSPVST_DT,O.LASTHSPVST_DT,O.LASTLEFTHSP_DT,O.NEW_REG_DT,O.DATA_CAPTURE_DT,O.REMARKS AS PAT_REMARKS," & _
                                 " P.GENDER_NM" & _
                                 " FROM LTI_MNGITEMINFO A" & _
                          " LEFT JOIN LTM_MNGITEM B ON A.MNGITEM_CD=B.MNGITEM_CD" & _
                          " LEFT JOIN LTM_DIV1 C ON A.MNGITEM_CD=C.MNGITEM_CD AND A.DIV1_CD=C.DIV1_CD" & _
                          " LEFT JOIN LTM_DIV2 D ON A.MNGITEM_CD=D.MNGITEM_CD AND A.DIV2_CD=D.DIV2_CD" & _
                          " LEFT JOIN LTM_MNGITEMKEEPLCT E ON A.MNGITEM_CD=E.MNGITEM_CD AND A.KEEPLCT_CD=E.KEEPLCT_CD" & _
                          " LEFT JOIN LTM_MNGITEMMNGSTATUS F ON A.MNGITEM_CD=F.MNGITEM_CD AND A.MNGSTATUS_CD=F.MNGSTATUS_CD" & _
                          " LEFT JOIN XTM_STAFF G ON A.RECIPIENT_CD=G.STAFF_CD" & _
                          " LEFT JOIN XTM_STAFF H ON A.DOCTOR_CD=H.STAFF_CD" & _
                          " LEFT JOIN LTM_LENDCMB I ON A.MNGITEM_CD=I.MNGITEM_CD AND I.DIV_CD=@LENDCMB1 AND A.MNGITEMCMB1=I.CMB_CD" & _
                          " LEFT JOIN LTM_LENDCMB J ON A.MNGITEM_CD=J.MNGITEM_CD AND J.DIV_CD=@LENDCMB2 AND A.MNGITEMCMB2=J.CMB_CD" & _
                          " LEFT JOIN XTM_STAFFDIV K ON G.STAFFDIV_CD=K.STAFFDIV_CD" & _
                          " LEFT JOIN XTM_STAFFDIV L ON H.STAFFDIV_CD=L.STAFFDIV_CD" & _
                          " LEFT JOIN XTM_STAFFOPK M ON G.STAFFOPK_CD=M.STAFFOPK_CD" & _
                          " LEFT JOIN XTM_STAFFOPK N ON H.STAFFOPK_CD=N.STAFFOPK_CD" & _
                          " LEFT JOIN QUAVOTEC_BASICINFO O ON A.PATIENT_NO=O.PATIENT_NO" & _
                          " LEFT JOIN XTM_GENDER P ON O.GENDER_CD=P.GENDER_CD" & _
                            " #JOUKEN# ").Replace("#JOUKEN#", strWhere), False)

                ' Same flag and lend-combo bindings as the single-record join, so the CASE columns
                ' and combo names resolve identically.
                db.setParamDa("@TEXTTYPE", clsDB.Enum_dbType.dbInt)
                db.setParamDa("@DATETYPE", clsDB.Enum_dbType.dbInt)
                db.setParamDa("@LENDCMB1", clsDB.Enum_dbType.dbNVarChar)
                db.setParamDa("@LENDCMB2", clsDB.Enum_dbType.dbNVarChar)
                db.setValDa("@TEXTTYPE", 1, False)
                db.setValDa("@DATETYPE", 2, False)
                db.setValDa("@LENDCMB1", "1")
                db.setValDa("@LENDCMB2", "2")

                ' The row count depends entirely on strWhere; with no filter it is one row per
                ' LTI_MNGITEMINFO record, plus any extra rows from duplicate master keys.
                db.execQueryDa(dt)
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Returns True when another record of the same patient and item has its VOLUMEKEY equal to the
    ''' given serial number. These are the rows whose VOLUMEKEY_PARENT equals this serial. The given
    ''' record itself is not counted unless its own VOLUMEKEY equals its serial.
    ''' </summary>
    Public Function chkMngItem_Children(ByVal pPatientNo As String, ByVal pMngItem As String, ByVal pSerialNo As Integer) As Boolean
        Dim arl As New ArrayList

        Try
            Using db As New clsDB(ctlConfigData, False)

                With db
                    ' Only the key columns are selected; the method needs existence, not the row
                    ' contents.
                    .setSQL(" SELECT PATIENT_NO, MNGITEM_CD, SERIAL_NO" & _
                            " FROM LTI_MNGITEMINFO" & _
                            " WHERE PATIENT_NO=@PATIENT_NO" & _
                            " AND MNGITEM_CD=@MNGITEM_CD" & _
                            " AND VOLUMEKEY=@SERIAL_NO", False)


                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbNVarChar)

                    .setVal("@PATIENT_NO", pPatientNo)
                    .setVal("@MNGITEM_CD", pMngItem)
                    .setVal("@SERIAL_NO", pSerialNo)

                    ' The row count from execQuery is ignored; the decision rests on the list
                    ' length below.
                    .execQuery(GetType(datLTI_MNGITEMINFO_CHILDREN), arl, True)

                    ' The Nothing test guards the list reference, and any record at all means at
                    ' least one child exists.
                    If Not arl Is Nothing AndAlso arl.Count > 0 Then
                        Return True 'あればTrueを戻す
                    End If

                    ' Reached when no row points to this serial, including when the given record
                    ' does not exist.
                    Return False
                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
            arl = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Existence check on the full key (patient, item code, serial number). Returns True if at
    ''' least one matching row exists and False otherwise; it never returns the record.
    ''' </summary>
    Public Function chkMngItemFind(ByVal pPatientNo As String, ByVal pMngItem As String, ByVal pSerialNo As Integer) As Boolean
        Dim arl As New ArrayList

        Try
            Using db As New clsDB(ctlConfigData, False)

                With db
                    .setSQL(" SELECT PATIENT_NO, MNGITEM_CD, SERIAL_NO" & _
                            " FROM LTI_MNGITEMINFO" & _
                            " WHERE PATIENT_NO=@PATIENT_NO" & _
                            " AND MNGITEM_CD=@MNGITEM_CD" & _
                            " AND SERIAL_NO=@SERIAL_NO", False)


                    .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                    .setParam("@SERIAL_NO", clsDB.Enum_dbType.dbNVarChar)

                    .setVal("@PATIENT_NO", pPatientNo)
                    .setVal("@MNGITEM_CD", pMngItem)
                    .setVal("@SERIAL_NO", pSerialNo)

                    ' Same pattern as chkMngItem_Children, but matching SERIAL_NO rather than
                    ' VOLUMEKEY.
                    .execQuery(GetType(datLTI_MNGITEMINFO_FIND), arl, True)

                    If Not arl Is Nothing AndAlso arl.Count > 0 Then
                        Return True 'あればTrueを戻す
                    End If

                    Return False
                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
            arl = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 台帳から管理物情報を作成する
    ''' </summary>
    ''' <param name="strMngItem_Cd">管理物コード</param>
    ''' <param name="dtLTM_MngItem_Definition">LTM_MNGITEM_定義情報</param>
    ''' <param name="dtLORRIRIA_Hsp">入退院情報</param>
    ''' <param name="dtLORRIRIA_Ch">疾病情報</param>
    ''' <returns>データ取得成功:データあり データ取得失敗: nothing</returns>
    Public Function getMngItemInfoFromTaiso(ByVal strMngItem_Cd As String, _
                                            ByVal dtLTM_MngItem_Definition As DataTable, _
                                            ByVal dtLORRIRIA_Hsp As datLORRIRIA_HSP_OneRec, _
                                            ByVal dtLORRIRIA_Ch As datLORRIRIA_CH_OneRec) _
                                             As datLTI_MNGITEMINFO_OneRec
        ' Starts as Nothing, but the next step always replaces it before returning.
        Dim dtLTI_MngItemInfo_setting_recode As datLTI_MNGITEMINFO_OneRec = Nothing
        Try
            ' The record is built with its default constructor and returned as is. None of the
            ' four arguments is read, so every call returns a new, unfilled record.
            dtLTI_MngItemInfo_setting_recode = New datLTI_MNGITEMINFO_OneRec


            Return dtLTI_MngItemInfo_setting_recode
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Plain get and set on htCsvFileRec; no copy is made, so the caller and this instance share
    ''' the same Hashtable.
    ''' </summary>
    Public Property CSVFILEREC As Hashtable
        Get
            Return Me.htCsvFileRec
        End Get
        Set(ByVal value As Hashtable)
            Me.htCsvFileRec = value
        End Set
    End Property

    ''' <summary>
    '''管理項目情報から、デフォルト登録される病歴№データを取得する
    ''' </summary>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="dtLTM_MngItem">基本項目設定情報レコード</param>
    ''' <returns>設定情報</returns>
    Public Function getMngItemInfoDefaultByoreki_No(ByVal strPatient_No As String, ByVal dtLTM_MngItem As datLTM_MNGITEM_OneRec) As String
        ' Stays Nothing unless the item is configured to derive a history number from the patient
        ' number.
        Dim strByoreki_No As String = Nothing
        Try
            '病歴№有/無が”1：有”の場合のみ取得を行う
            If dtLTM_MngItem.PATIENT_NO_SET_FLG = "1" AndAlso strPatient_No <> String.Empty Then
                ' Mid is 1-based. With patient number "0012345678", start position 3 and 4 digits,
                ' the result is "1234". A start past the end gives an empty string, and a length
                ' running past the end returns only the remaining characters.
                strByoreki_No = Mid(strPatient_No, dtLTM_MngItem.PATIENT_NO_STA_POS, dtLTM_MngItem.PATIENT_NO_DIGITS)
            End If
        Catch ex As Exception
            Throw
        End Try
        Return strByoreki_No
    End Function

    ''' <summary>
    ''' 入力された管理物情報に独自伝票があり、かつLTI_MNGITEMINFO内に重複が
    ''' あるかどうか確認する
    ''' </summary>
    ''' <param name="strPatient_No">患者番号</param>
    ''' <param name="strByoreki_No">病歴№</param>
    ''' <param name="strDiv1_Cd">区分1</param>
    ''' <param name="strDiv2_Cd">区分2</param>
    ''' <param name="dtLTM_MngItem">LTM_MNGITEMのデータセット情報</param>
    ''' <returns>重複あり：true、なし：false</returns>
    Public Function chkMngItemInfoByoreki_No(ByVal strPatient_No As String, _
                                             ByVal strByoreki_No As String, _
                                             ByVal strDiv1_Cd As String, _
                                             ByVal strDiv2_Cd As String, _
                                             ByVal dtLTM_MngItem As datLTM_MNGITEM_OneRec) _
                                             As Boolean
        ' Defaults to "no duplicate", which is also the result for any DUPLICATION_CHK_FLG value
        ' other than "1", "2" or "3".
        Dim blnRtn As Boolean = False
        Dim htLTI_MngItemInfo_cnt As ArrayList = Nothing
        Try
            htLTI_MngItemInfo_cnt = New ArrayList
            Using db As New clsDB(ctlConfigData, False)
                With db

                    ' The flag sets how much of the record must match for a shared history number
                    ' to be allowed. The item code and history number are always compared; each
                    ' higher level also requires the categories to match.
                    Select Case dtLTM_MngItem.DUPLICATION_CHK_FLG
                        '全角一致
                        Case "1"
                            ' Counts rows of the same item that hold this history number under a
                            ' different patient. The same patient may reuse the number freely; any
                            ' other patient using it is a duplicate.
                            .setSQL(" SELECT COUNT(*) AS CNT " & _
                                        "FROM LTI_MNGITEMINFO " & _
                                        "WHERE MNGITEM_CD = @MNGITEM_CD " & _
                                        "AND BYOREKI_NO = @BYOREKI_NO " & _
                                        "AND PATIENT_NO != @PATIENT_NO", False)

                            .setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            .setParam("@BYOREKI_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)

                            .setVal("@MNGITEM_CD", dtLTM_MngItem.MNGITEM_CD)
                            .setVal("@BYOREKI_NO", strByoreki_No)
                            .setVal("@PATIENT_NO", strPatient_No)

                            ' The COUNT query returns exactly one row, mapped to
                            ' datLTI_MNGITEMINFO_CNT.
                            .execQuery(GetType(datLTI_MNGITEMINFO_CNT), htLTI_MngItemInfo_cnt, True)

                            If Not htLTI_MngItemInfo_cnt Is Nothing AndAlso htLTI_MngItemInfo_cnt.Count > 0 Then
                                ' Any positive count marks a duplicate.
                                If CType(htLTI_MngItemInfo_cnt(0), datLTI_MNGITEMINFO_CNT).CNT > 0 Then
                                    blnRtn = True
                                End If
                            End If

                            '区分1まで一致
                        Case "2"
                            ' A row is counted when it has this history number but belongs to
                            ' another patient or has a different DIV1_CD. Say a stored row is
                            ' (patient P1, DIV1 'A', number '100'). Checking P1, 'B', '100' counts
                            ' it and gives True; checking P1, 'A', '100' gives 0 and False. A
                            ' stored NULL DIV1_CD fails both = and != in SQL, so for the same
                            ' patient that row is not counted.
                            .setSQL(" SELECT COUNT(*) AS CNT " & _
                                        "FROM LTI_MNGITEMINFO " & _
                                        "WHERE MNGITEM_CD = @MNGITEM_CD " & _
                                        "AND (PATIENT_NO != @PATIENT_NO " & _
                                        "     OR DIV1_CD != @DIV1_CD) " & _
                                        "AND BYOREKI_NO = @BYOREKI_NO", False)

                            .setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            .setParam("@BYOREKI_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setParam("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)

                            .setVal("@MNGITEM_CD", dtLTM_MngItem.MNGITEM_CD)
                            .setVal("@BYOREKI_NO", strByoreki_No)
                            .setVal("@PATIENT_NO", strPatient_No)
                            .setVal("@DIV1_CD", strDiv1_Cd)

                            .execQuery(GetType(datLTI_MNGITEMINFO_CNT), htLTI_MngItemInfo_cnt, True)

                            If Not htLTI_MngItemInfo_cnt Is Nothing AndAlso htLTI_MngItemInfo_cnt.Count > 0 Then
                                If CType(htLTI_MngItemInfo_cnt(0), datLTI_MNGITEMINFO_CNT).CNT > 0 Then
                                    blnRtn = True
                                End If
                            End If

                            '区分2まで一致
                        Case "3"
                            ' Extends level 2 to DIV2_CD. The number may be shared only by rows
                            ' with the same patient, DIV1_CD and DIV2_CD; a mismatch in any of the
                            ' three counts as a duplicate. Stored NULLs in DIV1_CD or DIV2_CD are
                            ' not counted for the same patient, by the same SQL comparison rule.
                            .setSQL(" SELECT COUNT(*) AS CNT " & _
                                        "FROM LTI_MNGITEMINFO " & _
                                        "WHERE MNGITEM_CD = @MNGITEM_CD " & _
                                        "AND (PATIENT_NO != @PATIENT_NO " & _
                                        "     OR DIV1_CD != @DIV1_CD " & _
                                        "     OR DIV2_CD != @DIV2_CD) " & _
                                        "AND BYOREKI_NO = @BYOREKI_NO", False)

                            .setParam("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            .setParam("@BYOREKI_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setParam("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            .setParam("@DIV1_CD", clsDB.Enum_dbType.dbNVarChar)
                            .setParam("@DIV2_CD", clsDB.Enum_dbType.dbNVarChar)

                            .setVal("@MNGITEM_CD", dtLTM_MngItem.MNGITEM_CD)
                            .setVal("@BYOREKI_NO", strByoreki_No)
                            .setVal("@PATIENT_NO", strPatient_No)
                            .setVal("@DIV1_CD", strDiv1_Cd)
                            .setVal("@DIV2_CD", strDiv2_Cd)

                            .execQuery(GetType(datLTI_MNGITEMINFO_CNT), htLTI_MngItemInfo_cnt, True)

                            If Not htLTI_MngItemInfo_cnt Is Nothing AndAlso htLTI_MngItemInfo_cnt.Count > 0 Then
                                If CType(htLTI_MngItemInfo_cnt(0), datLTI_MNGITEMINFO_CNT).CNT > 0 Then
                                    blnRtn = True
                                End If
                            End If

                        ' Any other flag value runs no query and leaves blnRtn False, treating the
                        ' item as having no duplication check.
                        Case Else

                    End Select
                End With
            End Using
        Catch ex As Exception
            Throw
        Finally
            htLTI_MngItemInfo_cnt = Nothing
        End Try

        ' The result comes from at most one of the three counts above.
        Return blnRtn
    End Function

    ''' <summary>
    ''' 台帳試料情報・管理物情報データセットを作成するためのシリアル№を、該当患者、管理物の最大値を取得する
    ''' </summary>
    ''' <param name="strPATIENT_NO">患者番号</param>
    ''' <param name="strMNGITEM_CD">管理物コード</param>
    ''' <returns>シリアル№</returns>
    ''' <remarks></remarks>
    Public Function getSerialNo(ByVal strPATIENT_NO As String, ByVal strMNGITEM_CD As String) As Integer
        ' Writes a normal-level log entry at every call, before any database access.
        Call logEx(logLevel.NRM, "BRIVIVEL", _
               "clsLTI_MNGITEMINFO", _
               "getSerialNo", _
               "共通", "管理物情報アクセスクラス", "管理物情報最大連番取得")

        ' Overwritten with the query result; the initial 0 is returned only if nothing else is
        ' assigned.
        Dim ret As Integer = 0

        Try
            Using dt As New DataTable
                Using db As New clsDB(ctlConfigData, False)
                    With db
                        Try

                            ' ISNULL turns the NULL from MAX over no rows into 0. Serials 1, 2 and
                            ' 5 give 5, and no rows gives 0. The result is the current maximum,
                            ' not the next free number.
                            .setSQLDa("SELECT ISNULL(MAX(SERIAL_NO), 0) AS SERIAL_NO " & _
                                      "FROM LTI_MNGITEMINFO " & _
                                      "WHERE PATIENT_NO = " & "@PATIENT_NO" & " " & _
                                      "  AND MNGITEM_CD = " & "@MNGITEM_CD", False)

                            'パラメータへの設定
                            .setParamDa("@PATIENT_NO", clsDB.Enum_dbType.dbNVarChar)
                            ' Each parameter here is declared and then immediately given its
                            ' value, one at a time.
                            .setValDa("@PATIENT_NO", strPATIENT_NO)

                            .setParamDa("@MNGITEM_CD", clsDB.Enum_dbType.dbNVarChar)
                            .setValDa("@MNGITEM_CD", strMNGITEM_CD)

                            .execQueryDa(dt)

                        Catch ex As Exception
                            Throw
                        End Try
                    End With
                End Using
                ' The aggregate query always returns exactly one row, so Rows(0) exists. dt is
                ' read after the clsDB is disposed but inside its own Using block, so the table is
                ' still usable. The value is converted through its string form.
                ret = CInt(dt.Rows(0).Item("SERIAL_NO").ToString)
            End Using
        Catch ex As Exception
            Throw
        End Try

        ' Zero means the patient has no record for this item yet.
        Return ret

    End Function

End Class
