Imports TELREMEX
Imports XCM.clsCast
Imports TELREMEX.clsSysMst
Imports XCM.clsSQLConst
Imports XCM.clsMedproConst
Imports XCM.clsMedproUtility
Imports XCM.clsCtlConfigData
Imports XCM.clsMrConst
''' <summary>
''' Exports admission and discharge data in two sheets. The first 180 query columns go to "データ" and
''' the remaining columns go to the sheet named in BranchName.
''' </summary>
Public Class MRP040E020
    Inherits MRP000E010

    ''' <summary>
    '''クラス名
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CST_LOG_CLASS As String = "入退院情報（すべて）（Excel）"

    ''' <summary>
    ''' Header_Dpc is released after the base class has disposed.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base class disposes first, and then the reference to the DPC header array from
        ' setWork is dropped. Any later call to getHeader on this instance would then fail on
        ' Header_Dpc.Length.
        MyBase.Dispose(disposing)
        '-----ADD STRAT 2014/12/15 ------------------
        Header_Dpc = Nothing
        '-----ADD END   2014/12/15 ------------------
    End Sub

#Region " Secured Declarations "
    ''' <summary>
    '''SQLパラメタ用列挙体
    ''' </summary>
    ''' <remarks></remarks>
    Protected Enum ENUM_SQLTYPE As Byte
        ''' <summary>
        ''' Each value is set by hand rather than by position, so adding or reordering members keeps
        ''' every existing number. The numbers 5, 7, 8, 9 and 11 have no member.
        ''' </summary>
        DEL_DPC = 0 '中間Work作成用:DPC
        INS_DPC = 1 '中間Work作成用:DPC
        ''' <summary>
        ''' UPD_DISEASE1, UPD_DISEASE5 and UPD_DISEASE9 take the consecutive values 2, 3 and 4, even
        ''' though their suffixes step by four.
        ''' </summary>
        UPD_DISEASE1 = 2
        UPD_DISEASE5 = 3
        UPD_DISEASE9 = 4
        ''' <summary>
        ''' UPD_OPE takes 6, so the gap after UPD_DISEASE9 is a single value.
        ''' </summary>
        UPD_OPE = 6
        SEL_DPC = 10
        '-----ADD STRAT 2014/12/15 ------------------
        UPD_ASST1 = 12  '追加:助手用
        UPD_ASST2 = 13  '追加:助手用
        '-----ADD END   2014/12/15 ------------------
    End Enum
    '-----ADD STRAT 2014/12/15 ------------------
    Private Header_Dpc() As String
    ''' <summary>
    ''' setSheet reads only index 0 of this array, so the array needs at least one element before
    ''' setSheet runs. The constructor supplies it.
    ''' </summary>
    Private BranchName() As String
    '-----ADD END   2014/12/15 ------------------
#End Region

#Region " Constructors "

    ''' <summary>
    ''' All six parameters go to MRP000E010 unchanged. The only state this class adds at
    ''' construction is the second sheet name.
    ''' </summary>
    Public Sub New(ByVal pForm As TELREMEX.frmBase, ByVal pDgv As DataGridView, _
                   ByVal pTempFile As String, ByVal pPutName As String, ByVal pPutPath As String, _
                   ByVal pPrivacy As Boolean)
        ' The language requires MyBase.New to be the first statement, so the base object is fully
        ' set up before BranchName is assigned.
        MyBase.New(pForm, pDgv, pTempFile, pPutName, pPutPath, pPrivacy)
        ' The columns after the first 180 go to this sheet in setSheet.
        Me.BranchName = New String() {"データ２"}
    End Sub
#End Region

#Region " ワーク作成処理 "
    ''' <summary>
    ''' Work作成
    ''' </summary>
    ''' <param name="db">クラス(clsDB)</param>
    ''' <param name="pDgv">出力対象コントロール</param>
    ''' <param name="type">検索対象ワークTBLに渡すKEY</param>
    ''' <remarks>デフォルト:データグリッドのカーソル位置</remarks>
    Protected Overrides Sub setWork(ByVal db As TELREMEX.clsDB, ByRef pDgv As System.Windows.Forms.DataGridView, Optional ByVal type As clsMakeWork.ENUM_SEARCH_WORK_KEY = clsMakeWork.ENUM_SEARCH_WORK_KEY.AUTO)
        ' Me.GetType() returns the runtime type, so a class derived from this one logs under its
        ' own assembly and type name. setWork, getSelectSql, getHeader and setSheet each write a
        ' DBG START entry in the same way.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setWork", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "ワークの作成 START" _
                        )

        ' The Try block only rethrows. A bare Throw keeps the original stack trace, so errors from
        ' the base work, the DPC work or the header fetch reach the caller unchanged.
        Try
            ' The base work is built first; the DPC work and its headers are prepared after it on
            ' the same db.
            MyBase.setWork(db, pDgv, type)
            ' Using disposes makeWork when the block ends, whether it ends normally or by an
            ' exception. If setDpcWork throws, the assignment below is skipped, and Header_Dpc
            ' keeps the value it held before the call, which is Nothing on a fresh instance.
            Using makeWork As New clsMakeWork
                ' Header_Dpc is filled only here. getHeader reads Header_Dpc.Length, so it throws
                ' NullReferenceException if called before setWork.
                makeWork.setDpcWork(db)
                ' getDpcHeader is called after setDpcWork on the same makeWork instance, which was
                ' given the same db. Each setWork replaces the array, so the "," substitutions
                ' that getHeader makes apply only to the array from the latest setWork.
                Header_Dpc = makeWork.getDpcHeader()
            End Using
        Catch ex As Exception
            ' The calls run in sequence inside one Try, so a failure in MyBase.setWork stops the
            ' DPC step before it starts and is passed on here.
            Throw
        End Try
    End Sub

    Protected Overrides Function getSelectSql() As String
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                        Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getSelectSql", _
                        "診療情報管理", CST_LOG_CLASS, _
                        "Excel出力用SQLを取得 START" _
                        )

        ' The lending subquery l chooses a source row for each item by comparing that item's unit
        ' parameter with @LENDUNIT_VALC, @LENDUNIT_VALH and @LENDUNIT_VALB. The unit parameter is
        ' @LENDUNIT_M for records, @LENDUNIT_S for summaries, and @LENDUNIT_1 to @LENDUNIT_3 for
        ' the others. ic is the LORRIRIA_LENDITM row of the CH row flagged MAIN_DPM_FLG =
        ' @FLG_CD_ON. ih is the admission's CH_NO 0 row. ib is the patient's row with
        ' HSP_HISTORY_NO 0 and CH_NO 0. A unit that matches none of these gives NULL for that
        ' item. The matching @LENDITEM_* value then selects the master rows that name its codes.
        Try
            ' Set before the SQL is returned. Besides @HOST_NM, @CHK_* and @FLG_*, the query
            ' depends on the @LENDUNIT_* and @LENDITEM_* parameters.
            LendParam = True

            ' tableM replaces {0} in "LEFT JOIN {0} AS m". It may be a plain table name or a
            ' parenthesised derived table, because the SQL supplies the alias m after it either
            ' way. The condition 0 = m.CH_NO is the same for both forms. When there is no cost
            ' row, all 45 MED_COST columns are NULL and the admission is still exported.
            Dim tableM As String
            ' Only the cost source depends on the ENV_00185 setting, which is read once per call.
            ' The host filter, the lending subquery and the column order are the same for every
            ' value.
            Select Case ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00185)
                ' "A" and "B" share one aggregated derived table. Its own WHERE r.HOST_NM =
                ' @HOST_NM limits the sums to admissions in this host's work rows. GROUP BY
                ' PATIENT_NO, HSP_HISTORY_NO yields one row per admission, so the m join does not
                ' add output rows. SUM skips NULLs, and a column that is NULL on every row for an
                ' admission sums to NULL.
                Case "A", "B"
                    ' For areas A and B, costs are summed over every LORRIRIA_MED_COST row of the
                    ' admission whatever its CH_NO, and the result is labelled CH_NO 0 so the
                    ' outer "AND 0 = m.CH_NO" join still matches. For example, CH_NO 1 and 2 rows
                    ' holding 100 and 250 in MED_COST01 export as 350.
                    tableM = "(" _
                            & "SELECT	" _
                            & "n.PATIENT_NO," _
                            & "n.HSP_HISTORY_NO," _
                            & "0 AS CH_NO," _
                            & "SUM(n.MED_COST01) AS MED_COST01," _
                            & "SUM(n.MED_COST02) AS MED_COST02," _
                            & "SUM(n.MED_COST03) AS MED_COST03," _
                            & "SUM(n.MED_COST04) AS MED_COST04," _
                            & "SUM(n.MED_COST05) AS MED_COST05," _
                            & "SUM(n.MED_COST06) AS MED_COST06," _
                            & "SUM(n.MED_COST07) AS MED_COST07," _
                            & "SUM(n.MED_COST08) AS MED_COST08," _
                            & "SUM(n.MED_COST09) AS MED_COST09," _
                            & "SUM(n.MED_COST10) AS MED_COST10," _
                            & "SUM(n.MED_COST11) AS MED_COST11," _
                            & "SUM(n.MED_COST12) AS MED_COST12," _
                            & "SUM(n.MED_COST13) AS MED_COST13," _
                            & "SUM(n.MED_COST14) AS MED_COST14," _
                            & "SUM(n.MED_COST15) AS MED_COST15," _
                            & "SUM(n.MED_COST16) AS MED_COST16," _
                            & "SUM(n.MED_COST17) AS MED_COST17," _
                            & "SUM(n.MED_COST18) AS MED_COST18," _
                            & "SUM(n.MED_COST19) AS MED_COST19," _
                            & "SUM(n.MED_COST20) AS MED_COST20," _
                            & "SUM(n.MED_COST21) AS MED_COST21," _
                            & "SUM(n.MED_COST22) AS MED_COST22," _
                            & "SUM(n.MED_COST23) AS MED_COST23," _
                            & "SUM(n.MED_COST24) AS MED_COST24," _
                            & "SUM(n.MED_COST25) AS MED_COST25," _
                            & "SUM(n.MED_COST26) AS MED_COST26," _
                            & "SUM(n.MED_COST27) AS MED_COST27," _
                            & "SUM(n.MED_COST28) AS MED_COST28," _
                            & "SUM(n.MED_COST29) AS MED_COST29," _
                            & "SUM(n.MED_COST30) AS MED_COST30," _
                            & "SUM(n.MED_COST31) AS MED_COST31," _
                            & "SUM(n.MED_COST32) AS MED_COST32," _
                            & "SUM(n.MED_COST33) AS MED_COST33," _
                            & "SUM(n.MED_COST34) AS MED_COST34," _
                            & "SUM(n.MED_COST35) AS MED_COST35," _
                            & "SUM(n.MED_COST36) AS MED_COST36," _
                            & "SUM(n.MED_COST37) AS MED_COST37," _
                            & "SUM(n.MED_COST38) AS MED_COST38," _
                            & "SUM(n.MED_COST39) AS MED_COST39," _
                            & "SUM(n.MED_COST40) AS MED_COST40," _
                            & "SUM(n.MED_COST41) AS MED_COST41," _
                            & "SUM(n.MED_COST42) AS MED_COST42," _
                            & "SUM(n.MED_COST43) AS MED_COST43," _
                            & "SUM(n.MED_COST44) AS MED_COST44," _
                            & "SUM(n.MED_COST45) AS MED_COST45 " _
                            & " FROM " _
                            & "MTW_SEARCH_WORK   AS r " _
                            & "INNER JOIN LORRIRIA_MED_COST	AS n	 " _
                            & "ON r.PATIENT_NO		    = n.PATIENT_NO									" _
                            & "AND r.HSP_HISTORY_NO		= n.HSP_HISTORY_NO " _
                            & "WHERE r.HOST_NM = @HOST_NM " _
                            & "GROUP BY	" _
                            & "n.PATIENT_NO," _
                            & "n.HSP_HISTORY_NO" _
                            & ")"
                ' For H, C and S the table is joined directly, so only the admission's CH_NO 0 row
                ' is exported. Costs held on other CH_NO rows do not appear.
                Case "H", "C"
                    ' In this case m is the raw table, so the outer join condition itself selects
                    ' the row with CH_NO 0.
                    tableM = "LORRIRIA_MED_COST"
                ' "S" has its own Case but assigns the same table name as "H" and "C", so all
                ' three produce identical SQL.
                Case "S"
                    tableM = "LORRIRIA_MED_COST"
                ' Any value other than A, B, H, C or S reaches this branch.
                Case Else
                    ' String.Format writes a Nothing argument as empty text, so with this value
                    ' nothing is inserted at {0}.
                    tableM = Nothing
            End Select

            ' The SELECT order is the export's column layout and must stay in step with the header
            ' text in getHeader. Counting from 1, columns 1–180 end with the 他３保管場所(略称)
            ' abbreviation. Column 181 repeats h.PATIENT_NO and column 182 repeats
            ' h.HSP_HISTORY_NO, so each row on the second sheet can be matched to its patient.
            ' After that come 200 ASST columns and 45 MED_COST columns, 427 in all.
            Dim sql As String = _
          "SELECT  " _
        & "h.PATIENT_NO," _
        & "h.HSP_HISTORY_NO," _
        & "b.PATIENT_NM," _
        & "b.PATIENT_KNM," _
        & "XTM_GENDER.GENDER_NM, " _
        & "RTRIM(CONVERT(char, b.BIRTH_DT , 111))  AS BIRTH_DT," _
        & "MTM_BLOODTYPE.BLOODTYPE_NM," _
        & "MTM_RH.RH_NM," _
        & "bc.ZIP_CD," _
        & "BC_AREA.AREA_NM," _
        & "BC_AREA.AREA_RNM," _
        & "bc.ADDRESS_NM," _
        & "MTM_DEATH_LCT.DEATH_LCT_NM," _
        & "MTM_DEATH_LCT.DEATH_LCT_RNM, " _
        & "RTRIM(CONVERT(char, d.DEATH_DT , 111))  AS DEATH_DT," _
        & "d.DEATH_TIME," _
        & "d.DEATH_AGE," _
        & "d.DEATH_MONTH_AGE," _
        & "d.DEATH_DAY_AGE," _
        & "MTM_DEATH_DIV.DEATH_DIV_NM," _
        & "MTM_DEATH_DIV.DEATH_DIV_RNM," _
        & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM," _
        & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
        & "CASE d.AUTOPSY_CHK " _
            & "WHEN @CHK_CD_ON THEN @CHK_NM_ON " _
            & "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " _
            & "END AS AUTOPSY_CHK," _
        & "d.AUTOPSY_NO," _
        & "h.BYOREKI_NO," _
        & "H_DEPT.DEPT_NM,H_DEPT.DEPT_RNM," _
        & "H_WARD.WARD_NM,H_WARD.WARD_RNM," _
        & "H_STAFF.STAFF_NM, " _
        & "RTRIM(CONVERT(char, h.HSP_DT , 111))  AS HSP_DT," _
        & "h.HSP_TIME," _
        & "h.HSP_AGE," _
        & "h.HSP_MONTH_AGE," _
        & "h.HSP_DAY_AGE," _
        & "H_CNL.HSP_CNL_NM,H_CNL.HSP_CNL_RNM," _
        & "MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," _
        & "CASE h.TIME_OUT_FLG " _
            & "WHEN @FLG_CD_ON THEN @FLG_NM_ON " _
            & "END AS TIME_OUT_FLG_NM," _
        & "CASE h.TAKE_AMBULANCE_CHK " _
            & "WHEN @CHK_CD_ON THEN @CHK_NM_ON " _
            & "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " _
            & "END AS TAKE_AMBULANCE_CHK_NM," _
        & "MTM_HSP_AIM.HSP_AIM_NM,MTM_HSP_AIM.HSP_AIM_RNM, " _
        & "RTRIM(CONVERT(char, h.OUT_HSP_DT , 111))  AS OUT_HSP_DT," _
        & "h.OUT_HSP_TIME," _
        & "h.OUT_HSP_AGE," _
        & "h.OUT_HSP_MONTH_AGE," _
        & "h.OUT_HSP_DAY_AGE," _
        & "H_O_CNL.OUT_HSP_CNL_NM,H_O_CNL.OUT_HSP_CNL_RNM," _
        & "H_OUTCOME.OUT_HSP_OUTCOME_NM,H_OUTCOME.OUT_HSP_OUTCOME_RNM," _
        & "h.HSP_DAYS," _
        & "MTM_HSP_FORM.HSP_FORM_NM,MTM_HSP_FORM.HSP_FORM_RNM," _
        & "h.STATURE," _
        & "h.WEIGHT," _
        & "CASE h.READMISSION_FLG " _
            & "WHEN @FLG_CD_ON THEN @FLG_NM_ON " _
            & "END AS READMISSION_FLG_NM," _
        & "MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV, " _
        & "RTRIM(CONVERT(char, h.LAST_OUT_HSP_DT , 111))  AS LAST_OUT_HSP_DT," _
        & "CASE h.DISEASE_READMISSION_FLG " _
            & "WHEN @FLG_CD_ON THEN @FLG_NM_ON " _
            & "END AS DISEASE_READMISSION_FLG_NM, " _
        & "RTRIM(CONVERT(char, h.SAME_DISEASE_LAST_HSP_DT , 111))  AS SAME_DISEASE_LAST_HSP_DT," _
        & "h.TOTAL_MED_COST," _
        & "h.DPC_NO," _
        & "h.REMARKS," _
        & "CASE h.CHANGE_DEPT_CHK " _
            & "WHEN @CHK_CD_ON THEN @CHK_NM_ON " _
            & "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " _
            & "END AS CHANGE_DEPT_CHK_NM," _
        & "CASE h.HOLD_DEPT_CHK " _
            & "WHEN @CHK_CD_ON THEN @CHK_NM_ON " _
            & "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " _
            & "END AS HOLD_DEPT_CHK_NM," _
        & "CASE h.CLINICAL_TRIAL_CHK " _
            & "WHEN @CHK_CD_ON THEN @CHK_NM_ON " _
            & "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " _
            & "END AS CLINICAL_TRIAL_CHK_NM," _
        & "CASE h.HSP_INFECTION_CHK " _
            & "WHEN @CHK_CD_ON THEN @CHK_NM_ON " _
            & "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " _
            & "END AS HSP_INFECTION_CHK_NM," _
        & "H_FREE1.CNT_NM,H_FREE1.CNT_RNM," _
        & "H_FREE2.CNT_NM,H_FREE2.CNT_RNM," _
        & "H_FREE3.CNT_NM,H_FREE3.CNT_RNM," _
        & "H_FREE4.CNT_NM,H_FREE4.CNT_RNM," _
        & "H_FREE5.CNT_NM,H_FREE5.CNT_RNM," _
        & "H_FREE6.CNT_NM,H_FREE6.CNT_RNM," _
        & "p.DISEASE01,p.ICD10_CD01,p.DISEASE02,p.ICD10_CD02," _
        & "p.DISEASE03,p.ICD10_CD03,p.DISEASE04,p.ICD10_CD04," _
        & "p.DISEASE05,p.ICD10_CD05,p.DISEASE06,p.ICD10_CD06," _
        & "p.DISEASE07,p.ICD10_CD07,p.DISEASE08,p.ICD10_CD08," _
        & "p.DISEASE09,p.ICD10_CD09,p.DISEASE10,p.ICD10_CD10," _
        & "p.DISEASE11,p.ICD10_CD11,p.DISEASE12,p.ICD10_CD12," _
        & "p.OPE_NM01,p.ICD9CM_CD01,p.SCORE_CD01,P_CNT1.OPE_COUNT,P_PART1.OPE_PART, " _
        & "RTRIM(CONVERT(char, p.OPE_DT01 , 111))  AS OPE_DT01," _
        & "P_ANES1.ANESTHESIA_NM,P_ANES1.ANESTHESIA_RNM," _
        & "p.OPE_NM02,p.ICD9CM_CD02,p.SCORE_CD02,P_CNT2.OPE_COUNT,P_PART2.OPE_PART, " _
        & "RTRIM(CONVERT(char, p.OPE_DT02 , 111))  AS OPE_DT02," _
        & "P_ANES2.ANESTHESIA_NM,P_ANES2.ANESTHESIA_RNM," _
        & "p.OPE_NM03,p.ICD9CM_CD03,p.SCORE_CD03,P_CNT3.OPE_COUNT,P_PART3.OPE_PART, " _
        & "RTRIM(CONVERT(char, p.OPE_DT03 , 111))  AS OPE_DT03," _
        & "P_ANES3.ANESTHESIA_NM,P_ANES3.ANESTHESIA_RNM," _
        & "p.OPE_NM04,p.ICD9CM_CD04,p.SCORE_CD04,P_CNT4.OPE_COUNT,P_PART4.OPE_PART, " _
        & "RTRIM(CONVERT(char, p.OPE_DT04 , 111))  AS OPE_DT04," _
        & "P_ANES4.ANESTHESIA_NM,P_ANES4.ANESTHESIA_RNM," _
        & "p.OPE_NM05,p.ICD9CM_CD05,p.SCORE_CD05,P_CNT5.OPE_COUNT,P_PART5.OPE_PART, " _
        & "RTRIM(CONVERT(char, p.OPE_DT05 , 111))  AS OPE_DT05," _
        & "P_ANES5.ANESTHESIA_NM,P_ANES5.ANESTHESIA_RNM," _
        & "l.RECORD_COUNT," _
        & "l.RECORD_RECEIPT_DT," _
        & "L_STAF1.STAFF_NM," _
        & "L_MNG1.MNGSTATUS_NM" _
        & " ,L_MNG1.MNGSTATUS1_RNM," _
        & "L_LCT1.KEEPLCT_NM" _
        & "   ,L_LCT1.KEEPLCT_RNM," _
        & "L_ARG1.ARG_STATUS_NM,L_ARG1.ARG_STATUS_RNM," _
        & "l.SUMMARY_COUNT," _
        & "l.SUMMARY_RECEIPT_DT," _
        & "L_MNG2.MNGSTATUS_NM" _
        & " ,L_MNG2.MNGSTATUS1_RNM," _
        & "L_LCT2.KEEPLCT_NM" _
        & "   ,L_LCT2.KEEPLCT_RNM," _
        & "L_STAF2.STAFF_NM," _
        & "l.SUMMARY_APPROVAL_DT," _
        & "l.OTHER1_COUNT," _
        & "l.OTHER1_RECEIPT_DT," _
        & "L_MNG3.MNGSTATUS_NM" _
        & " ,L_MNG3.MNGSTATUS1_RNM," _
        & "L_LCT3.KEEPLCT_NM" _
        & "   ,L_LCT3.KEEPLCT_RNM," _
        & "l.OTHER2_COUNT," _
        & "l.OTHER2_RECEIPT_DT," _
        & "L_MNG4.MNGSTATUS_NM" _
        & " ,L_MNG4.MNGSTATUS1_RNM," _
        & "L_LCT4.KEEPLCT_NM" _
        & "   ,L_LCT4.KEEPLCT_RNM," _
        & "l.OTHER3_COUNT," _
        & "l.OTHER3_RECEIPT_DT," _
        & "L_MNG5.MNGSTATUS_NM" _
        & " ,L_MNG5.MNGSTATUS1_RNM," _
        & "L_LCT5.KEEPLCT_NM" _
        & "   ,L_LCT5.KEEPLCT_RNM," _
        & "h.PATIENT_NO,h.HSP_HISTORY_NO," _
        & "p.ASST001,p.ASST_RNM001,p.ASST002,p.ASST_RNM002,p.ASST003,p.ASST_RNM003,p.ASST004,p.ASST_RNM004,p.ASST005,p.ASST_RNM005,p.ASST006,p.ASST_RNM006,p.ASST007,p.ASST_RNM007,p.ASST008,p.ASST_RNM008,p.ASST009,p.ASST_RNM009,p.ASST010,p.ASST_RNM010,p.ASST011,p.ASST_RNM011,p.ASST012,p.ASST_RNM012,p.ASST013,p.ASST_RNM013,p.ASST014,p.ASST_RNM014,p.ASST015,p.ASST_RNM015,p.ASST016,p.ASST_RNM016,p.ASST017,p.ASST_RNM017,p.ASST018,p.ASST_RNM018,p.ASST019,p.ASST_RNM019,p.ASST020,p.ASST_RNM020," _
        & "p.ASST021,p.ASST_RNM021,p.ASST022,p.ASST_RNM022,p.ASST023,p.ASST_RNM023,p.ASST024,p.ASST_RNM024,p.ASST025,p.ASST_RNM025,p.ASST026,p.ASST_RNM026,p.ASST027,p.ASST_RNM027,p.ASST028,p.ASST_RNM028,p.ASST029,p.ASST_RNM029,p.ASST030,p.ASST_RNM030,p.ASST031,p.ASST_RNM031,p.ASST032,p.ASST_RNM032,p.ASST033,p.ASST_RNM033,p.ASST034,p.ASST_RNM034,p.ASST035,p.ASST_RNM035,p.ASST036,p.ASST_RNM036,p.ASST037,p.ASST_RNM037,p.ASST038,p.ASST_RNM038,p.ASST039,p.ASST_RNM039,p.ASST040,p.ASST_RNM040," _
        & "p.ASST041,p.ASST_RNM041,p.ASST042,p.ASST_RNM042,p.ASST043,p.ASST_RNM043,p.ASST044,p.ASST_RNM044,p.ASST045,p.ASST_RNM045,p.ASST046,p.ASST_RNM046,p.ASST047,p.ASST_RNM047,p.ASST048,p.ASST_RNM048,p.ASST049,p.ASST_RNM049,p.ASST050,p.ASST_RNM050,p.ASST051,p.ASST_RNM051,p.ASST052,p.ASST_RNM052,p.ASST053,p.ASST_RNM053,p.ASST054,p.ASST_RNM054,p.ASST055,p.ASST_RNM055,p.ASST056,p.ASST_RNM056,p.ASST057,p.ASST_RNM057,p.ASST058,p.ASST_RNM058,p.ASST059,p.ASST_RNM059,p.ASST060,p.ASST_RNM060," _
        & "p.ASST061,p.ASST_RNM061,p.ASST062,p.ASST_RNM062,p.ASST063,p.ASST_RNM063,p.ASST064,p.ASST_RNM064,p.ASST065,p.ASST_RNM065,p.ASST066,p.ASST_RNM066,p.ASST067,p.ASST_RNM067,p.ASST068,p.ASST_RNM068,p.ASST069,p.ASST_RNM069,p.ASST070,p.ASST_RNM070,p.ASST071,p.ASST_RNM071,p.ASST072,p.ASST_RNM072,p.ASST073,p.ASST_RNM073,p.ASST074,p.ASST_RNM074,p.ASST075,p.ASST_RNM075,p.ASST076,p.ASST_RNM076,p.ASST077,p.ASST_RNM077,p.ASST078,p.ASST_RNM078,p.ASST079,p.ASST_RNM079,p.ASST080,p.ASST_RNM080," _
        & "p.ASST081,p.ASST_RNM081,p.ASST082,p.ASST_RNM082,p.ASST083,p.ASST_RNM083,p.ASST084,p.ASST_RNM084,p.ASST085,p.ASST_RNM085,p.ASST086,p.ASST_RNM086,p.ASST087,p.ASST_RNM087,p.ASST088,p.ASST_RNM088,p.ASST089,p.ASST_RNM089,p.ASST090,p.ASST_RNM090,p.ASST091,p.ASST_RNM091,p.ASST092,p.ASST_RNM092,p.ASST093,p.ASST_RNM093,p.ASST094,p.ASST_RNM094,p.ASST095,p.ASST_RNM095,p.ASST096,p.ASST_RNM096,p.ASST097,p.ASST_RNM097,p.ASST098,p.ASST_RNM098,p.ASST099,p.ASST_RNM099,p.ASST100,p.ASST_RNM100," _
        & "m.MED_COST01,m.MED_COST02,m.MED_COST03," _
        & "m.MED_COST04,m.MED_COST05,m.MED_COST06," _
        & "m.MED_COST07,m.MED_COST08,m.MED_COST09," _
        & "m.MED_COST10,m.MED_COST11,m.MED_COST12," _
        & "m.MED_COST13,m.MED_COST14,m.MED_COST15," _
        & "m.MED_COST16,m.MED_COST17,m.MED_COST18," _
        & "m.MED_COST19,m.MED_COST20,m.MED_COST21," _
        & "m.MED_COST22,m.MED_COST23,m.MED_COST24," _
        & "m.MED_COST25,m.MED_COST26,m.MED_COST27," _
        & "m.MED_COST28,m.MED_COST29,m.MED_COST30," _
        & "m.MED_COST31,m.MED_COST32,m.MED_COST33," _
        & "m.MED_COST34,m.MED_COST35,m.MED_COST36," _
        & "m.MED_COST37,m.MED_COST38,m.MED_COST39," _
        & "m.MED_COST40,m.MED_COST41,m.MED_COST42," _
        & "m.MED_COST43,m.MED_COST44,m.MED_COST45 " _
        & "FROM " _
        & "MTW_SEARCH_WORK AS w " _
        & "INNER JOIN LORRIRIA_HSP       AS h       " _
        & "ON w.PATIENT_NO         = h.PATIENT_NO" _
            & "                                    AND w.HSP_HISTORY_NO     = h.HSP_HISTORY_NO " _
        & " LEFT JOIN QUAVOTEC_BASICINFO AS b       " _
        & "ON w.PATIENT_NO         = b.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_DEATH     AS d       " _
        & "ON w.PATIENT_NO         = d.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_CH        AS bc      " _
        & "ON w.PATIENT_NO         = bc.PATIENT_NO" _
            & "                                    AND w.NEW_HSP_NO         = bc.HSP_HISTORY_NO" _
            & "                                    AND w.NEW_CH_NO          = bc.CH_NO " _
         & " LEFT JOIN MTW_SEARCH_DPC		 AS p		" _
            & "ON w.PATIENT_NO         = p.PATIENT_NO" _
            & "                                    AND w.HSP_HISTORY_NO     = p.HSP_HISTORY_NO " _
            & "                                    AND w.HOST_NM            = p.HOST_NM " _
        & " LEFT JOIN (" _
            & "SELECT " _
            & "r.PATIENT_NO," _
            & "r.HSP_HISTORY_NO," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT          " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          " _
            & "ELSE NULL END AS RECORD_COUNT," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.RECORD_RECEIPT_DT     , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.RECORD_RECEIPT_DT     , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.RECORD_RECEIPT_DT     , 111))  " _
            & "ELSE NULL END AS RECORD_RECEIPT_DT," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   " _
            & "ELSE NULL END AS RECORD_RECIPIENT_CD," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     " _
            & "ELSE NULL END AS RECORD_KEEPLCT_CD," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  " _
            & "ELSE NULL END AS RECORD_ARG_STATUS_CD," _
            & "CASE @LENDUNIT_M " _
            & "WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   " _
            & "ELSE NULL END AS RECORD_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         " _
            & "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         " _
            & "ELSE NULL END AS SUMMARY_COUNT," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_RECEIPT_DT    , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_RECEIPT_DT    , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_RECEIPT_DT    , 111))  " _
            & "ELSE NULL END AS SUMMARY_RECEIPT_DT," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    " _
            & "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    " _
            & "ELSE NULL END AS SUMMARY_KEEPLCT_CD," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      " _
            & "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      " _
            & "ELSE NULL END AS SUMMARY_MAKER_CD," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  " _
            & "WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  " _
            & "WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  " _
            & "ELSE NULL END AS SUMMARY_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_S " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.SUMMARY_APPROVAL_DT   , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.SUMMARY_APPROVAL_DT   , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.SUMMARY_APPROVAL_DT   , 111))  " _
            & "ELSE NULL END AS SUMMARY_APPROVAL_DT," _
            & "CASE @LENDUNIT_1 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT          " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          " _
            & "ELSE NULL END AS OTHER1_COUNT," _
            & "CASE @LENDUNIT_1 " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.OTHER1_RECEIPT_DT     , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER1_RECEIPT_DT     , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER1_RECEIPT_DT     , 111))  " _
            & "ELSE NULL END AS OTHER1_RECEIPT_DT," _
            & "CASE @LENDUNIT_1 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     " _
            & "ELSE NULL END AS OTHER1_KEEPLCT_CD," _
            & "CASE @LENDUNIT_1 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   " _
            & "ELSE NULL END AS OTHER1_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_2 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT          " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          " _
            & "ELSE NULL END AS OTHER2_COUNT," _
            & "CASE @LENDUNIT_2 " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.OTHER2_RECEIPT_DT     , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER2_RECEIPT_DT     , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER2_RECEIPT_DT     , 111))  " _
            & "ELSE NULL END AS OTHER2_RECEIPT_DT," _
            & "CASE @LENDUNIT_2 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     " _
            & "ELSE NULL END AS OTHER2_KEEPLCT_CD," _
            & "CASE @LENDUNIT_2 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   " _
            & "ELSE NULL END AS OTHER2_MNGSTATUS_CD," _
            & "CASE @LENDUNIT_3 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT          " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          " _
            & "ELSE NULL END AS OTHER3_COUNT," _
            & "CASE @LENDUNIT_3 " _
            & "WHEN @LENDUNIT_VALC THEN  RTRIM(CONVERT(char, ic.OTHER3_RECEIPT_DT     , 111))  " _
            & "WHEN @LENDUNIT_VALH THEN  RTRIM(CONVERT(char, ih.OTHER3_RECEIPT_DT     , 111))  " _
            & "WHEN @LENDUNIT_VALB THEN  RTRIM(CONVERT(char, ib.OTHER3_RECEIPT_DT     , 111))  " _
            & "ELSE NULL END AS OTHER3_RECEIPT_DT," _
            & "CASE @LENDUNIT_3 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     " _
            & "ELSE NULL END AS OTHER3_KEEPLCT_CD," _
            & "CASE @LENDUNIT_3 " _
            & "WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   " _
            & "WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   " _
            & "ELSE NULL END AS OTHER3_MNGSTATUS_CD " _
            & "FROM " _
            & "MTW_SEARCH_WORK   AS r  " _
            & "LEFT JOIN LORRIRIA_LENDITM  AS ih	 " _
            & "ON r.PATIENT_NO		    = ih.PATIENT_NO									" _
            & "AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO									" _
            & "AND 0					    = ih.CH_NO  " _
            & "LEFT JOIN LORRIRIA_LENDITM	AS ib	 " _
            & "ON r.PATIENT_NO		    = ib.PATIENT_NO									" _
            & "AND 0					    = ib.HSP_HISTORY_NO									" _
            & "AND 0					    = ib.CH_NO  " _
            & "LEFT JOIN LORRIRIA_CH                " _
            & "ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO									" _
            & "AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO									" _
            & "AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG  " _
            & "LEFT JOIN LORRIRIA_LENDITM  AS ic    " _
            & "ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO									" _
            & "AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO									" _
            & "AND LORRIRIA_CH.CH_NO            = ic.CH_NO " _
            & "WHERE r.HOST_NM = @HOST_NM" _
            & ") AS  l " _
        & "ON w.PATIENT_NO         = l.PATIENT_NO" _
            & "                                    AND w.HSP_HISTORY_NO     = l.HSP_HISTORY_NO " _
        & " LEFT JOIN {0}				  AS  m " _
            & "ON w.PATIENT_NO         = m.PATIENT_NO" _
            & "                                    AND w.HSP_HISTORY_NO     = m.HSP_HISTORY_NO" _
            & "                                    AND 0					= m.CH_NO " _
        & " LEFT JOIN XTM_GENDER               " _
            & "ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
        & " LEFT JOIN MTM_BLOODTYPE            " _
            & "ON b.BLOODTYPE_CD        = MTM_BLOODTYPE.BLOODTYPE_CD " _
        & " LEFT JOIN MTM_RH                   " _
            & "ON b.RH_CD               = MTM_RH.RH_CD " _
        & " LEFT JOIN MTM_AREA AS BC_AREA      " _
            & "ON bc.AREA_CD            = BC_AREA.AREA_CD " _
        & " LEFT JOIN MTM_DEATH_LCT            " _
            & "ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
        & " LEFT JOIN MTM_DEATH_DIV            " _
            & "ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  " _
            & "ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
        & " LEFT JOIN MTM_DEPT             AS H_DEPT    " _
        & "ON h.DEPT_CD             = H_DEPT.DEPT_CD " _
        & " LEFT JOIN MTM_WARD             AS H_WARD    " _
        & "ON h.WARD_CD			  = H_WARD.WARD_CD " _
        & " LEFT JOIN XTM_STAFF            AS H_STAFF   " _
            & "ON h.DOCTOR_CD			  = H_STAFF.STAFF_CD" _
        & "  LEFT JOIN MTM_HSP_CNL          AS H_CNL     " _
            & "ON h.HSP_CNL_CD          = H_CNL.HSP_CNL_CD " _
        & " LEFT JOIN MTM_PLAN_EMERGENCY                " _
            & "ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " _
        & " LEFT JOIN MTM_HSP_AIM                       " _
            & "ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD " _
        & " LEFT JOIN MTM_OUT_HSP_CNL      AS H_O_CNL   " _
            & "ON h.OUT_HSP_CNL_CD      = H_O_CNL.OUT_HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_OUTCOME  AS H_OUTCOME " _
            & "ON h.OUT_HSP_OUTCOME_CD  = H_OUTCOME.OUT_HSP_OUTCOME_CD " _
        & " LEFT JOIN MTM_SELF_OTHER_HSP_DIV            " _
            & "ON h.LAST_SELF_OTHER_HSP_DIV = MTM_SELF_OTHER_HSP_DIV.SELF_OTHER_HSP_DIV_CD " _
        & " LEFT JOIN MTM_HSP_FORM			             " _
            & "ON h.HSP_FORM_CD		  = MTM_HSP_FORM.HSP_FORM_CD " _
        & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE1	 " _
            & "ON '001' = H_FREE1.ITEM_CD " _
            & "AND h.HSP_FREEITEM1 = H_FREE1.CNT_CD " _
        & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE2	 " _
            & "ON '002' = H_FREE2.ITEM_CD " _
            & "AND h.HSP_FREEITEM2 = H_FREE2.CNT_CD " _
        & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE3	 " _
            & "ON '003' = H_FREE3.ITEM_CD " _
            & "AND h.HSP_FREEITEM3 = H_FREE3.CNT_CD " _
        & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE4	 " _
            & "ON '004' = H_FREE4.ITEM_CD " _
            & "AND h.HSP_FREEITEM4 = H_FREE4.CNT_CD " _
        & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE5	 " _
            & "ON '005' = H_FREE5.ITEM_CD " _
            & "AND h.HSP_FREEITEM5 = H_FREE5.CNT_CD " _
        & " LEFT JOIN MTM_HSP_ITM_CNT      AS H_FREE6	 " _
            & "ON '006' = H_FREE6.ITEM_CD " _
            & "AND h.HSP_FREEITEM6 = H_FREE6.CNT_CD " _
        & " LEFT JOIN MTM_ANESTHESIA		AS P_ANES1	 " _
            & "ON p.ANESTHESIA_CD01 = P_ANES1.ANESTHESIA_CD " _
        & " LEFT JOIN MTM_OPE_CNT			AS P_CNT1	 " _
            & "ON p.OPE_COUNT_CD01  = P_CNT1.OPE_COUNT_CD " _
        & " LEFT JOIN MTM_OPE_PART_CNT		AS P_PART1	 " _
            & "ON p.OPE_PART_CD01   = P_PART1.OPE_PART_CD " _
        & " LEFT JOIN MTM_ANESTHESIA		AS P_ANES2	 " _
            & "ON p.ANESTHESIA_CD02 = P_ANES2.ANESTHESIA_CD " _
        & " LEFT JOIN MTM_OPE_CNT			AS P_CNT2	 " _
            & "ON p.OPE_COUNT_CD02  = P_CNT2.OPE_COUNT_CD " _
        & " LEFT JOIN MTM_OPE_PART_CNT		AS P_PART2	 " _
            & "ON p.OPE_PART_CD02   = P_PART2.OPE_PART_CD " _
        & " LEFT JOIN MTM_ANESTHESIA		AS P_ANES3	 " _
            & "ON p.ANESTHESIA_CD03 = P_ANES3.ANESTHESIA_CD " _
        & " LEFT JOIN MTM_OPE_CNT			AS P_CNT3	 " _
            & "ON p.OPE_COUNT_CD03  = P_CNT3.OPE_COUNT_CD " _
        & " LEFT JOIN MTM_OPE_PART_CNT		AS P_PART3	 " _
            & "ON p.OPE_PART_CD03   = P_PART3.OPE_PART_CD " _
        & " LEFT JOIN MTM_ANESTHESIA		AS P_ANES4	 " _
            & "ON p.ANESTHESIA_CD04 = P_ANES4.ANESTHESIA_CD " _
        & " LEFT JOIN MTM_OPE_CNT			AS P_CNT4	 " _
            & "ON p.OPE_COUNT_CD04  = P_CNT4.OPE_COUNT_CD " _
        & " LEFT JOIN MTM_OPE_PART_CNT		AS P_PART4	 " _
            & "ON p.OPE_PART_CD04   = P_PART4.OPE_PART_CD " _
        & " LEFT JOIN MTM_ANESTHESIA		AS P_ANES5	 " _
            & "ON p.ANESTHESIA_CD05 = P_ANES5.ANESTHESIA_CD " _
        & " LEFT JOIN MTM_OPE_CNT			AS P_CNT5	 " _
            & "ON p.OPE_COUNT_CD05  = P_CNT5.OPE_COUNT_CD " _
        & " LEFT JOIN MTM_OPE_PART_CNT		AS P_PART5	 " _
            & "ON p.OPE_PART_CD05   = P_PART5.OPE_PART_CD" _
        & " LEFT JOIN XTM_STAFF				  AS L_STAF1 " _
            & "ON l.RECORD_RECIPIENT_CD  = L_STAF1.STAFF_CD" _
        & " LEFT JOIN XTM_STAFF				  AS L_STAF2 " _
            & "ON l.SUMMARY_MAKER_CD     = L_STAF2.STAFF_CD" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG1	 " _
            & "ON @LENDITEM_M = L_MNG1.LENDITEM_CD " _
            & "AND l.RECORD_MNGSTATUS_CD  = L_MNG1.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT1	 " _
            & "ON @LENDITEM_M = L_LCT1.LENDITEM_CD " _
            & "AND l.RECORD_KEEPLCT_CD	   = L_LCT1.KEEPLCT_CD " _
        & "LEFT JOIN MTM_LENDITEM_ARG_STATUS AS L_ARG1	 " _
            & "ON @LENDITEM_M = L_ARG1.LENDITEM_CD " _
            & "AND l.RECORD_ARG_STATUS_CD = L_ARG1.ARG_STATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG2	 " _
            & "ON @LENDITEM_S = L_MNG2.LENDITEM_CD " _
            & "AND l.SUMMARY_MNGSTATUS_CD = L_MNG2.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT2	 " _
            & "ON @LENDITEM_S = L_LCT2.LENDITEM_CD " _
            & "AND l.SUMMARY_KEEPLCT_CD   = L_LCT2.KEEPLCT_CD" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG3	 " _
            & "ON @LENDITEM_1 = L_MNG3.LENDITEM_CD " _
            & "AND l.OTHER1_MNGSTATUS_CD  = L_MNG3.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT3	 " _
            & "ON @LENDITEM_1 = L_LCT3.LENDITEM_CD " _
            & "AND l.OTHER1_KEEPLCT_CD	   = L_LCT3.KEEPLCT_CD" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG4	 " _
            & "ON @LENDITEM_2 = L_MNG4.LENDITEM_CD " _
            & "AND l.OTHER2_MNGSTATUS_CD  = L_MNG4.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT4	 " _
            & "ON @LENDITEM_2 = L_LCT4.LENDITEM_CD " _
            & "AND l.OTHER2_KEEPLCT_CD	   = L_LCT4.KEEPLCT_CD" _
        & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS L_MNG5	 " _
            & "ON @LENDITEM_3 = L_MNG5.LENDITEM_CD " _
            & "AND l.OTHER3_MNGSTATUS_CD  = L_MNG5.MNGSTATUS_CD" _
        & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS L_LCT5	 " _
            & "ON @LENDITEM_3 = L_LCT5.LENDITEM_CD " _
            & "AND l.OTHER3_KEEPLCT_CD	   = L_LCT5.KEEPLCT_CD" _
        & " WHERE w.HOST_NM = @HOST_NM" _
        & " ORDER BY w.OUT_ORDER"

            ' {0} is the only placeholder in the text. Any literal brace added to the SQL must be
            ' doubled, or String.Format throws FormatException.
            Return String.Format(sql, tableM)

        Catch ex As Exception
            ' A bare Throw passes setting or String.Format errors to the caller with the original
            ' stack trace. LendParam stays True in that case, because it is set before the SQL
            ' text is built.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' タイトル部編集
    ''' </summary>
    ''' <returns>編集後データ</returns>
    ''' <remarks>編集後データ<value>String</value></remarks>
    Protected Overrides Function getHeader() As String
        ' The header is assembled from four sources: fixed text, the six free-item names from
        ' MTM_HSP_ITM, the DPC headers that setWork stored, and the 45 cost names from
        ' MTM_MED_COST_ITM. setWork must therefore run before this method on the same instance.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
                Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "getHeader", _
                "診療情報管理", CST_LOG_CLASS, _
                "データ部タイトル START" _
                )

    ' Three parts feed {0}, {1} and {2} in the header format string.
    Dim ret(2) As String
        ' A failure in either master query or in the final String.Format is rethrown below, and
        ' the Finally still runs.
        Try
            ' A new clsDB is created here from clsSysMst.ctlConfigData rather than reusing the db
            ' given to setWork. Using disposes it once the header is built or an error occurs.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' One DataTable serves both master queries in turn and is disposed together with
                ' the connection block.
                Using dt As New DataTable
                    ' Items whose ITEM_NM is empty are left out here, so their columns get blank
                    ' headers.
                    db.setSQLDa("SELECT ITEM_CD,ITEM_RNM,ITEM_NM  FROM MTM_HSP_ITM WHERE ITEM_NM <> ''", False)
                    ' execQueryDa loads the item rows into dt. The ITEM_NM <> '' filter also
                    ' excludes NULL names, because in SQL a comparison with NULL is never true.
                    db.execQueryDa(dt)
                    Dim ary() As DataRow
                    ' This inner Try/Finally covers only the free-item loop, so ary is cleared
                    ' before the DPC and cost parts run.
                    Try
                        ' These codes must match the '001'–'006' ITEM_CD values the SQL uses for
                        ' the H_FREE1–H_FREE6 joins, in the same order.
                        Dim aryCode() As String = {"001", "002", "003", "004", "005", "006"}
                        ' Each code adds exactly two fields, each preceded by a comma, so ret(0)
                        ' begins with the comma that separates it from 院内感染有無. For example, if
                        ' only 001 exists, named X with short name Y, ret(0) is ",X,Y" followed by
                        ' ten commas.
                        For Each CD As String In aryCode
                            ' The code is placed in single quotes, so the filter compares ITEM_CD
                            ' with it as a string literal. DataTable.Select returns an empty
                            ' array, not Nothing, when no row matches, so the Length test is what
                            ' selects the blank branch.
                            ary = DirectCast(dt.Select("ITEM_CD='" & CD & "'"), DataRow())
                            If ary IsNot Nothing AndAlso ary.Length >= 1 Then
                                ' ITEM_NM then ITEM_RNM, matching the CNT_NM,CNT_RNM column pairs
                                ' in the SELECT. Only the first matching row is used.
                                ret(0) = ret(0) & String.Format(",{0},{1}", ary(0).Item("ITEM_NM").ToString, ary(0).Item("ITEM_RNM").ToString)
                            Else
                                ' A missing or unnamed item still adds two empty fields, so the
                                ' six items always take 12 columns.
                                ret(0) = ret(0) & ",,"
                            End If
                        Next
                    Finally
                        ' Erase sets ary to Nothing. Because it sits in Finally, it runs even when
                        ' a lookup throws.
                        Erase ary
                    End Try
                    ' Clear removes rows but keeps the columns. The next query aliases its columns
                    ' to ITEM_CD, ITEM_NM and ITEM_RNM so they fit the same table.
                    dt.Clear()
                    '----- STRAT 2015/02/12 -メモリーリーク修正--
                    For i As Integer = 0 To Header_Dpc.Length - 1
                        ' Nothing and "" are both treated as empty. For example, {"A", "", "B"}
                        ' becomes {"A", ",", "B"}, and the Join below then gives ",A,,,B".
                        If String.IsNullOrEmpty(Header_Dpc(i)) Then
                            ' Header_Dpc is changed in place, so a later call sees "," where the
                            ' entry was empty.
                            Header_Dpc(i) = ","
                        End If
                    Next
                    ' The leading comma separates the DPC part from 入退院歴番号 in the format string,
                    ' in the same way that ret(0) and ret(2) start with a comma. An empty
                    ' Header_Dpc array gives ret(1) = ",".
                    ret(1) = "," & Join(Header_Dpc, ",")

                    ' MED_COST_NM is selected twice, as ITEM_NM and as ITEM_RNM, and only ITEM_NM
                    ' is read below. Empty and NULL names are filtered out, which leaves their
                    ' slots blank.
                    db.setSQLDa("SELECT MED_COST_CD AS ITEM_CD,MED_COST_NM AS ITEM_NM,MED_COST_NM AS ITEM_RNM  FROM MTM_MED_COST_ITM WHERE MED_COST_NM <> ''", False)
                    ' The rows go into the table that was just cleared, so only cost rows are
                    ' present when the loop runs.
                    db.execQueryDa(dt)

                    ' 45 slots, one per MED_COST01–MED_COST45 column. Slots with no master row
                    ' stay Nothing and Join writes them as empty fields, keeping the count at 45.
                    Dim tempAry(44) As String
                    ' The Finally erases tempAry whether or not the loop throws, including when an
                    ' index is out of range.
                    Try
                        ' Rows are read in the order the query returns them. Because a duplicate
                        ' code overwrites the earlier name, that order decides which name is kept.
                        For Each rowData As DataRow In dt.Rows
                            ' IsNumeric accepts text such as "07", while a code such as "A1" fails
                            ' and its row is skipped. The subtraction below converts the text to a
                            ' number implicitly.
                            If IsNumeric(rowData("ITEM_CD").ToString) Then
                                ' A numeric code maps to slot code - 1; for example, "07" goes to
                                ' index 6, the MED_COST07 header. A non-numeric code is skipped. A
                                ' duplicate code overwrites the earlier name. The code must lie in
                                ' 1–45, or the index is out of range.
                                tempAry(rowData("ITEM_CD").ToString - 1) = rowData("ITEM_NM").ToString
                            End If
                        Next
                        ' Join always writes 45 fields, and the leading comma attaches them after
                        ' the DPC part. For example, if only code 1 exists, named N, ret(2) is
                        ' ",N" followed by 44 commas.
                        ret(2) = "," & Join(tempAry, ",")
                    Finally
                        ' Erase releases the 45-slot array after its contents have been joined
                        ' into ret(2).
                        Erase tempAry
                    End Try
                End Using
            End Using

            ' Header fields must match the SELECT order one for one, and getHeaderAry is cut at
            ' 180 like the data. {{0}} is an escaped brace, so String.Format writes the literal
            ' text {0} in column 26, the BYOREKI_NO position, rather than inserting ret(0).
            Return String.Format("患者番号,入退院歴番号,氏名,氏名カナ,性別,生年月日,血液型,Ｒｈ,最新住所郵便番号,最新住所診療圏,最新住所診療圏(略称),最新住所,死亡場所,死亡場所(略称),死亡日,死亡時刻,死亡時年齢,死亡時月齢,死亡時日齢,死亡区分,死亡区分(略称),術後死亡区分,術後死亡区分(略称),剖検有無,剖検番号,{{0}},診療科,診療科(略称),病棟,病棟(略称),医師,入院日,入院時刻,入院時年齢,入院時月齢,入院時日齢,入院経路,入院経路(略称),予定緊急,時間外フラグ,救急車搬送有無,入院目的,入院目的(略称),退院日,退院時刻,退院時年齢,退院時月齢,退院時日齢,退院経路,退院経路(略称),退院転帰,退院転帰(略称),在院日数,入院形態,入院形態(略称),身長,体重,再入院フラグ,前回自他院,前回退院日,同一疾病自院再入院フラグ,同一疾病自院前回退院日,医療費合計,ＤＰＣ,備考,転科有無,兼科有無,治験有無,院内感染有無{0},主傷病名,ＩＣＤ１０コード,入院の契機となった傷病名,ＩＣＤ１０コード,医療資源を最も投入した傷病名,ＩＣＤ１０コード,医療資源を２番目に投入した傷病名,ＩＣＤ１０コード,入院時並存症名１,ＩＣＤ１０コード,入院時並存症名２,ＩＣＤ１０コード,入院時並存症名３,ＩＣＤ１０コード,入院時並存症名４,ＩＣＤ１０コード,入院後発症疾患名１,ＩＣＤ１０コード,入院後発症疾患名２,ＩＣＤ１０コード,入院後発症疾患名３,ＩＣＤ１０コード,入院後発症疾患名４,ＩＣＤ１０コード,手術名１,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名２,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名３,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名４,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),手術名５,ＩＣＤ９－ＣＭコード,点数表コード,手術回数,手術側数,手術日,麻酔,麻酔(略称),カルテ数,カルテ受領日,カルテ受領者,カルテ管理状況,カルテ管理状況(略称),カルテ保管場所,カルテ保管場所(略称),カルテ整理状況,カルテ整理状況(略称),サマリ数,サマリ受領日,サマリ管理状況,サマリ管理状況(略称),サマリ保管場所,サマリ保管場所(略称),サマリ作成者,サマリ承認日,他１数,他１受領日,他１管理状況,他１管理状況(略称),他１保管場所,他１保管場所(略称),他２数,他２受領日,他２管理状況,他２管理状況(略称),他２保管場所,他２保管場所(略称),他３数,他３受領日,他３管理状況,他３管理状況(略称),他３保管場所,他３保管場所(略称),患者番号,入退院歴番号{1}{2}", ret)

        Catch ex As Exception
            ' A bare Throw keeps the stack trace. The Finally below runs only after the Return
            ' expression has been evaluated, so erasing ret does not change the header that is
            ' returned.
            Throw
        Finally
            '----- STRAT 2015/02/12 -メモリーリーク修正--
            Erase ret
            '----- END   2015/02/12 -メモリーリーク修正--
        End Try
    End Function

    ''' <summary>
    ''' シートにデータ設定
    ''' </summary>
    ''' <param name="xlApp">Excel操作</param>
    ''' <param name="xlOSheets">Excel操作 - Sheets操作</param>
    ''' <param name="xlOSheet">Excel操作 - Sheet操作</param>
    ''' <param name="posHome">テンプレート内 開始位置インデックス</param>
    ''' <param name="dt">挿入データ</param>
    ''' <remarks></remarks>
    Protected Overrides Sub setSheet(ByRef xlApp As BRIVIVEL.clsExcel, _
                                     ByRef xlOSheets As BRIVIVEL.clsExcelSheets, _
                                     ByRef xlOSheet As BRIVIVEL.clsExcelSheet, _
                                     ByRef posHome As BRIVIVEL.clsExcel.PosInfo, _
                                     ByRef dt As DataTable)
        ' Work is done in a fixed order: parameters first, then the "データ" sheet, then the sheet
        ' named in BranchName(0). Each sheet is cleared, set to text format, and given a header
        ' row and then the data block. The first sheet takes dt columns 0 to 180 through the
        ' argument pair (0, 180), and the second sheet takes the rest through (180, -1). The same
        ' pair goes to formatting, headers and values.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, _
            Me.GetType().Assembly.GetName().Name, Me.GetType().Name, "setSheet", _
            "診療情報管理", CST_LOG_CLASS, _
            "シートにデータ設定 START" _
            )

        ' Errors from any Excel step are rethrown unchanged. A failure on the second sheet can
        ' leave the first sheet already written.
        Try
            ' One range object handles every write on both sheets and is disposed when the block
            ' ends.
            Using xlRng As New BRIVIVEL.clsExcelRange
                ' setParamSheet runs first, before xlOSheet is switched to "データ", and it receives
                ' the same range object that the later writes use.
                setParamSheet(xlApp, xlOSheets, xlOSheet, posHome, xlRng, dt)
                ' Each sheet is selected by name through xlOSheets, and the following
                ' ClearContents, setFormat and SetAreaValue calls use xlOSheet.
                xlOSheet.SetSheet(xlOSheets, "データ")
                ' The sheet is cleared before writing so that rows from a longer earlier output do
                ' not remain below the new data.
                xlOSheet.ClearContents()

                ' The text format "@" is applied before any value is written. Excel keeps codes
                ' and numbers such as patient numbers as entered only if the cell is text at entry
                ' time.
                setFormat(xlApp, xlRng, xlOSheet, posHome, BRIVIVEL.clsExcelFunc.Enum_PosX.pA, CType(180, BRIVIVEL.clsExcelFunc.Enum_PosX), 1, "@")
                ' setSheetFormat receives dt with the same (0, 180) arguments as getHeaderAry and
                ' cnvDt2Ary, so formatting, header and data all cover the first 180 columns.
                setSheetFormat(xlApp, xlRng, xlOSheet, posHome, dt, 0, 180)
                ' The header is one row of 180 values, spanning columns 1 to 180 of row 1.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 1, 180, 1, getHeaderAry(0, 180))
                ' Row 1 holds the header, and data fills rows 2 to 1 + Rows.Count over the same
                ' 180 columns.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 2, 180, 1 + dt.Rows.Count, cnvDt2Ary(dt, 0, 180))

                ' BranchName(0) is the second sheet's name, set in the constructor.
                xlOSheet.SetSheet(xlOSheets, BranchName(0))
                ' The second sheet is cleared for the same reason as the first: a shorter result
                ' would otherwise leave old rows below the new data.
                xlOSheet.ClearContents()

                ' The second sheet's width is everything after the first 180 columns. With the
                ' full query that is 427 - 180 = 247: the two repeated keys, 100 ASST/ASST_RNM
                ' pairs and 45 cost columns.
                setFormat(xlApp, xlRng, xlOSheet, posHome, BRIVIVEL.clsExcelFunc.Enum_PosX.pA, CType(dt.Columns.Count - 180, BRIVIVEL.clsExcelFunc.Enum_PosX), 1, "@")
                ' On this sheet, formatting, header and data all receive the (180, -1) pair, which
                ' keeps the three aligned.
                setSheetFormat(xlApp, xlRng, xlOSheet, posHome, dt, 180, -1)
                ' The header width is dt.Columns.Count - 180, so this sheet follows the actual
                ' query width. With 427 columns it spans columns 1 to 247.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 1, dt.Columns.Count - 180, 1, getHeaderAry(180, -1))
                ' Data starts at row 2 and ends at 1 + dt.Rows.Count. For example, 10 result rows
                ' fill rows 2 to 11.
                xlRng.SetAreaValue(xlOSheet.Worksheet, 1, 2, dt.Columns.Count - 180, 1 + dt.Rows.Count, cnvDt2Ary(dt, 180, -1))
            End Using

        Catch ex As Exception
            ' Any Excel error on either sheet is rethrown here with its original stack trace.
            Throw
        End Try
    End Sub
#End Region

End Class
