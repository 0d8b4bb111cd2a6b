' Builds a list screen over one saved search. The constructors store the search number and point
' the base form's dgvList at this form's grid. The overrides then supply the header text, the
' hidden-column names, the row count and the rows. getDataCnt and getGridData both filter
' MTT_SEARCH_RESULT by @USER_CD and @SEARCH_NO through the same inner join to LORRIRIA_CH, so a
' saved result with no matching stay is left out of both. setListHeader and getGridData read the
' same lending-item master row for the medical record: one uses it to name a column, the other to
' choose how lending data is joined. The two buttons pass that same grid to a follow-on form, but
' only when chkGridCnt returns True.
Imports TELREMEX

''' <summary>
''' This is the list screen for department-stay (LORRIRIA_CH) rows that a saved search has written to
''' MTT_SEARCH_RESULT for the current user. The base form drives the grid through dgvList and the
''' overrides below. getDataCnt returns the row count and getGridData the rows. setListHeader sets
''' the header text, and NonExecClm adds two column names to the base list.
''' </summary>
Public Class MSR050F010
    '''
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pSearchNo">検索条件No</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pSearchNo As Integer)
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' 検索条件No
        Me.pSearchNo = pSearchNo

        ' 一覧
        Me.dgvList = Me.dgv001MSR050F010
    End Sub

    '''
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pSearchNo">検索条件No</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pSearchNo As Integer _
                 , ByVal pOwnerType As MSR000F020.ENUM_OWNERTYPE)
        ' VB requires the chained constructor call to be the first statement. InitializeComponent,
        ' the search number and dgvList are therefore all in place before the owner type is
        ' stored.
        Call Me.New(pSearchNo)
        ' オーナーフォームタイプを設定
        Me.pOwnerType = pOwnerType
    End Sub


    ''' <summary>出力ボタンクリック処理</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click

        'INSERT START 2012/09/26 ゲイ自動出力画面対応
        log(clsSysMst.logLevel.DBG, "btn006MSR000F020_Click", "出力ボタンクリック START")
        'INSERT END 2012/09/26

        Dim frmWork As MSR050F020
        ' Any exception from the grid check, the MSR050F020 constructor or nextForm is caught
        ' below and handed to ErrorProc with True rather than rethrown here. The next form is
        ' built only when chkGridCnt, called with CHK_ON, returns True.
        Try
            '一覧表示ありの場合
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) Then
                '画面オブジェクト生成
                frmWork = New MSR050F020(dgvList)
                '次画面へ引継ぎ
                nextForm(frmWork)
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            ' Clearing the local only drops this method's reference. It neither closes nor
            ' disposes the form, which nextForm has already received.
            frmWork = Nothing
        End Try
    End Sub


    ''' <summary>自動シート出力ボタンクリック処理</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn007MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007MSR000F020.Click
        ' Follows the same path as the output button but builds MSR050F030. The constructor
        ' receives the dgvList grid object itself, as a reference, not a copy of its rows.
        Dim frmWork As MSR050F030
        ' This Try has only a Finally. An exception from chkGridCnt, the constructor or nextForm
        ' therefore propagates out of the Click handler instead of going to ErrorProc as in
        ' btn006MSR000F020_Click.
        Try
            '一覧表示ありの場合
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) Then
                '画面オブジェクト生成
                frmWork = New MSR050F030(dgvList)
                '次画面へ引継ぎ
                Call nextForm(frmWork)
            End If

        Finally
            ' As in the output button, only the local reference is cleared; the form handed to
            ' nextForm is untouched.
            frmWork = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 一覧ヘッダ項目の変更
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub setListHeader()
        log(clsSysMst.logLevel.DBG, "setListHeader", "一覧ヘッダ項目の変更 START") 'INSERT 2013/01/29

        ' Both locals start as Nothing so the Finally block can test and clear them even when the
        ' accessor constructor or the master lookup throws before assignment.
        Dim da As BRIVIVEL.clsMTM_LENDITEM = Nothing
        Dim dt As DataTable = Nothing
        ' An exception from either header step is rethrown after the Finally block has cleared da
        ' and disposed dt.
        Try

            ' A fresh master accessor is made on each call and released only by dropping the
            ' reference. The c23001MSR050F010 header below takes environment value ENV_00001
            ' before the master lookup runs, so it is applied even when that lookup fails or finds
            ' nothing.
            da = New BRIVIVEL.clsMTM_LENDITEM
            '一覧:科番
            setListHeader(c23001MSR050F010.Name, clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00001), Nothing, False)
            ' This is the same medical-record master lookup that getGridData uses to choose its
            ' LORRIRIA_LENDITM join. The column label here and the lending data in the grid
            ' therefore follow one master row.
            dt = da.getLendItemOneRecDa(clsConst.Enum_Lenditem.MedicalRecord) '科歴（１診療録１科番）
            ' With no table or no row, c59001MSR050F010 keeps whatever header and tooltip it
            ' already had; nothing is cleared.
            If Not dt Is Nothing AndAlso 0 < dt.Rows.Count Then
                ' The label is the first row's LENDITEM_RNM followed by the fixed text 管理状況. Only
                ' row 0 is read, even if the lookup returned more rows.
                c59001MSR050F010.HeaderText = dt.Rows(0)("LENDITEM_RNM").ToString() + "管理状況"
                ' The tooltip gets the same text so the hover hint matches the header.
                c59001MSR050F010.ToolTipText = dt.Rows(0)("LENDITEM_RNM").ToString() + "管理状況"
            End If

        Catch ex As Exception
            ' Rethrows with the original stack trace; the Finally block runs as the exception
            ' leaves.
            Throw
        Finally
            ' Only the reference is cleared; clsMTM_LENDITEM gets no Dispose call here.
            da = Nothing

            ' dt is still Nothing if the lookup threw or returned Nothing, hence the check before
            ' Dispose.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 非表示とする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function NonExecClm() As String()
        Dim ClmNames As String()
        Try
            ' VB array bounds are upper indexes, so Length + 1 gives Length + 2 slots: every base
            ' name plus two. For example, if the base returns three names, the upper bound is 4
            ' and there are five slots. Indexes 0 to 2 take the copies, and 3 and 4 take the two
            ' columns below. An empty base list gives a two-slot array.
            ClmNames = New String(MyBase.NonExecClm.Length + 1) {}

            ' After the loop, cnt equals the base length, which is the first free slot.
            Dim cnt As Integer = 0
            ' MyBase.NonExecClm is called again here instead of reusing the array from the sizing
            ' line. Both calls must return the same number of names for the indexes to fit.
            For Each ClmName As String In MyBase.NonExecClm
                ' The base names are copied in their original order, so the two names added below
                ' always come last.
                ClmNames(cnt) = ClmName
                cnt += 1
            Next
            ' The two added names are this form's c58001MSR050F010 and c59001MSR050F010 columns,
            ' appended in that order.
            ClmNames(cnt) = c58001MSR050F010.Name
            ClmNames(cnt + 1) = c59001MSR050F010.Name
            ' A new array is returned on each call; the base array is only read, never changed.
            Return ClmNames
        Catch ex As Exception
            ' Rethrows with the original stack trace; nothing here needs releasing.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 一覧データ件数取得
    ''' </summary>
    ''' <returns>データ件数</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getDataCnt() As Integer
        log(clsSysMst.logLevel.DBG, "getDataCnt", "一覧データ件数取得 START") 'INSERT 2012/07/21

        ' Both locals are declared outside the Try blocks. The outer Finally can then dispose the
        ' result table and the inner Finally the clsDB object, whether or not the query throws.
        Dim dt As DataTable = Nothing
        Dim da As TELREMEX.clsDB = Nothing

        ' Two nested Try blocks are used: the inner one releases clsDB, the outer one the
        ' DataTable. On Return both Finally blocks run, the inner one first.
        Try
            ' This empty table is filled by execQueryDa with the single CNT row.
            dt = New DataTable()
            ' The inner Try makes sure clsDB is disposed even when setSQLDa, the parameter setup
            ' or execQueryDa throws.
            Try
                ' A new clsDB is built per call from the shared config data and lives only until
                ' the inner Finally.
                da = New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                ' Uses the same inner join and WHERE as getGridData's queries, without their LEFT
                ' joins. The count counts only rows saved for this user and search number that
                ' still have a matching LORRIRIA_CH row.
                da.setSQLDa("SELECT COUNT(*) AS CNT " & _
                                " FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_CH AS c " & _
                                   "   ON s.PATIENT_NO     = c.PATIENT_NO " & _
                                  "  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO " & _
                                  "  AND s.CH_NO          = c.CH_NO" & _
                                " WHERE s.USER_CD = @USER_CD " & _
                                    "  AND s.SEARCH_NO = @SEARCH_NO", False)

                ' The only parameters this query names are @USER_CD and @SEARCH_NO, and no other
                ' line here sets them. This call passes False where getGridData passes True.
                setSearchDbParam(da, False)

                ' Fills dt with the query result. A database error arrives as an exception that
                ' both Finally blocks see on the way out.
                da.execQueryDa(dt)

                ' COUNT(*) without GROUP BY returns one row even when nothing matches, so an empty
                ' search returns 0 through CNT. The guard matters only if no table or no row came
                ' back.
                If Not dt Is Nothing AndAlso 0 < dt.Rows.Count Then
                    ' CInt converts the boxed COUNT value. The Return then runs both Finally
                    ' blocks before the caller receives the number.
                    Return CInt(dt.Rows(0).Item("CNT"))
                End If

            Finally
                If Not da Is Nothing Then
                    ' Disposed through IDisposable in the inner Finally, so it is released before
                    ' the outer Finally disposes dt.
                    DirectCast(da, IDisposable).Dispose()
                End If
            End Try

        Catch ex As Exception
            ' Rethrows unchanged; the outer Finally still disposes dt.
            Throw
        Finally
            ' The count has already been copied into the Integer return value, so the table can be
            ' disposed here.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
        End Try

        ' Reached only when the guard above fails. A missing result then reads as an empty list
        ' rather than as an error.
        Return 0
    End Function

    ''' <summary>
    ''' 一覧データ取得
    ''' </summary>
    ''' <returns>一覧データ</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getGridData() As DataTable
        ' Logged at debug level on each call. The rest of the method picks one of three SQL texts,
        ' sets its parameters and runs it once.
        log(clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START") 'INSERT 2012/07/21

        '2012/08/10 ADD Start
        Dim da As BRIVIVEL.clsMTM_LENDITEM = Nothing
        ' Holds the lending-item master row whose UNIT_CD picks the query text. It is disposed in
        ' the outer Finally, after the grid query has run.
        Dim dt As DataTable = Nothing
        '2012/08/10 ADD End

        Dim dtGrid As DataTable
        ' Released in the inner Finally as soon as the grid query finishes or fails.
        Dim db As TELREMEX.clsDB = Nothing

        '滞在日数加算
        Dim intNissuPlus As Integer


        ' The outer Try owns the master table and the inner Try owns the clsDB object. dtGrid is
        ' owned by neither and goes to the caller undisposed.
        Try
            '2012/08/10 ADD Start
            da = New BRIVIVEL.clsMTM_LENDITEM
            '2012/08/10 ADD End


            dtGrid = New DataTable()

            ' The inner Try covers the master lookup, the SQL choice, the parameters and the
            ' query, so a failure in any of them still disposes db.
            Try
                ' A new clsDB is built per call from the shared config data, as in getDataCnt.
                db = New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                '2012/08/10 UPR Start
                '科カルテ対応 2012/08/09 追加ココから ------------------------------------------------------------------------------------------------
                'マスタのキャッシュでOK

                dt = da.getLendItemOneRecDa(clsConst.Enum_Lenditem.MedicalRecord) '科歴（１診療録１科番）
                ' The lending-item master row for the official record decides how LORRIRIA_LENDITM is
                ' joined. The Else branch is taken when there is no table, no row, a DBNull
                ' UNIT_CD (whose ToString gives an empty string), or any code other than "1" or
                ' "0".
                If Not dt Is Nothing AndAlso 0 < dt.Rows.Count AndAlso dt.Rows(0)("UNIT_CD").ToString() = "1" Then
                    ' The three query texts in this If are the same except for the LORRIRIA_LENDITM
                    ' join that replaces #JOUKEN#. Any change to the select list, the other joins
                    ' or the ORDER BY must be made in all three. Any alias renamed here must still
                    ' match a grid column's DataPropertyName. With UNIT_CD "1", the lending row is
                    ' matched per admission: the patient and HSP_HISTORY_NO, with l.CH_NO equal to
                    ' 0. SORT_SEQ numbers the rows from 1 in the same order as the ORDER BY.
                    ' NEW_AREA_RNM is the area of the patient's latest LORRIRIA_CH row, not of the
                    ' listed row; for a patient with rows (1,1), (2,1) and (2,3) it takes (2,3).
                    ' RECORD_MNGSTATUS_CD has no table prefix, so it must stay unambiguous across
                    ' every joined table, including the inserted LORRIRIA_LENDITM join.
                    db.setSQLDa(("SELECT @SELECTED AS SELECTED" & _
                                  ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" & _
                                  ",s.PATIENT_NO" & _
                                  ",s.HSP_HISTORY_NO" & _
                                  ",s.CH_NO" & _
                                  ",b.PATIENT_NM" & _
                                  ",b.PATIENT_KNM" & _
                                  ",XTM_GENDER.GENDER_NM" & _
                                  ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & _
                                  ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & _
                                  ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & _
                                  ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
                                  ",(SELECT AREA_RNM " & _
                                  "  FROM MTM_AREA" & _
                                  "  WHERE AREA_CD = (" & _
                                  "  SELECT TOP 1 AREA_CD" & _
                                  " FROM LORRIRIA_CH" & _
                                  "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                  "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
                                  " )) AS NEW_AREA_RNM" & _
                                  ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                  ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
                                  ",d.DEATH_AGE" & _
                                  ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                                  ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                                  ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" & _
                                  ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & _
                                  ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & _
                                  ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG_NM" & _
                                  ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG_NM" & _
                                  ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG_NM" & _
                                  ",c.BYOREKI_NO" & _
                                  ",MTM_DEPT.DEPT_RNM" & _
                                  ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" & _
                                  ",c.DEPT_CD" & _
                                  ",MTM_DEPT.DSPORDER as DEPT_DSPORDER" & _
                                  ",MTM_WARD.WARD_CD" & _
                                  ",MTM_WARD.WARD_RNM" & _
                                  ",MTM_WARD.DSPORDER AS WARD_DSPORDER" & _
                                  ",C_STAFF.STAFF_CD AS C_STAFF_CD" & _
                                  ",C_STAFF.STAFF_NM AS C_STAFF_NM" & _
                                  ",C_STAFF.DSPORDER AS C_STAFF_DSPORDER" & _
                                  ",MTM_AREA.AREA_RNM" & _
                                  ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" & _
                                  ",c.START_AGE" & _
                                  ",MTM_HSP_CNL.HSP_CNL_RNM" & _
                                  ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" & _
                                  ",CASE c.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" & _
                                  ",CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" & _
                                  ",MTM_HSP_AIM.HSP_AIM_RNM" & _
                                  ",CONVERT(VARCHAR,c.END_DT,111) AS END_DT" & _
                                  ",c.END_AGE" & _
                                  ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" & _
                                  ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                                  ",CASE WHEN c.HSP_DAYS <> 0 OR NOT c.END_DT IS NULL THEN c.HSP_DAYS" & _
                                  "      WHEN c.START_DT = @SYSDATE THEN @NISUU_INIT" & _
                                  "      ELSE DATEDIFF(day,c.START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" & _
                                  ",MTM_HSP_FORM.HSP_FORM_RNM" & _
                                  ",c.TOTAL_MED_COST" & _
                                  ",CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM" & _
                                  ",CASE c.OPE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OPE_CHK_NM" & _
                                  ",CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" & _
                                  ",CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" & _
                                  ",CASE c.OTHER_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OTHER_DEPT_CHK_NM" & _
                                  ",CONVERT(VARCHAR,c.FIRST_DIAGNOSIS_DT,111) AS FIRST_DIAGNOSIS_DT" & _
                                  ",CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM" & _
                                  ",c.INTRODUCED_NM" & _
                                  ",c.REFERENCE_NM" & _
                                  ",C_JOB.JOB_RNM AS C_JOB_RNM" & _
                                  ",P_JOB.JOB_RNM AS P_JOB_RNM" & _
                                  ",c.DPC_CD" & _
                                  ",c.REMARKS" & _
                                  ",c.COMMENT" & _
                                  ",MTM_REG_STATUS.REG_STATUS_RNM" & _
                                  ",CONVERT(VARCHAR,c.REG_FINISHED_DT,111) AS REG_FINISHED_DT" & _
                                  ",RECORD_MNGSTATUS_CD" & _
                                  "  FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_CH AS c" & _
                                  "              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                                  "                                    AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                                  "                                    AND s.CH_NO          = c.CH_NO" & _
                                  "  LEFT JOIN QUAVOTEC_BASICINFO AS b" & _
                                  "       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                  "  LEFT JOIN LORRIRIA_HSP       AS h" & _
                                  "       ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                  "                                    AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                  "  LEFT JOIN LORRIRIA_DEATH AS d" & _
                                  "           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                  "  LEFT JOIN XTM_GENDER" & _
                                  "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                  "  LEFT JOIN MTM_DEATH_LCT" & _
                                  "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                  "  LEFT JOIN MTM_DEATH_DIV" & _
                                  "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                  "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                                  "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                  "  LEFT JOIN MTM_DEPT" & _
                                  "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                  "  LEFT JOIN MTM_WARD" & _
                                  "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                                  "  LEFT JOIN XTM_STAFF AS C_STAFF" & _
                                  "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                                  "  LEFT JOIN MTM_AREA" & _
                                  "                 ON c.AREA_CD             = MTM_AREA.AREA_CD" & _
                                  "  LEFT JOIN MTM_HSP_CNL" & _
                                  "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                                  "  LEFT JOIN MTM_PLAN_EMERGENCY" & _
                                  "       ON c.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
                                  "  LEFT JOIN MTM_HSP_AIM" & _
                                  "              ON c.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" & _
                                  "  LEFT JOIN MTM_OUT_HSP_CNL" & _
                                  "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                  "  LEFT JOIN MTM_OUT_HSP_OUTCOME" & _
                                  "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                  "  LEFT JOIN MTM_HSP_FORM" & _
                                  "             ON c.HSP_FORM_CD         = MTM_HSP_FORM.HSP_FORM_CD" & _
                                  "  LEFT JOIN MTM_JOB AS C_JOB" & _
                                  "         ON c.CURRENT_JOB_CD      = C_JOB.JOB_CD" & _
                                  "  LEFT JOIN MTM_JOB AS P_JOB" & _
                                  "         ON c.PAST_JOB_CD         = P_JOB.JOB_CD" & _
                                  "  LEFT JOIN MTM_REG_STATUS" & _
                                  "           ON c.REG_STATUS_CD       = MTM_REG_STATUS.REG_STATUS_CD" & _
                                  "#JOUKEN#" & _
                                  " WHERE s.USER_CD   = @USER_CD " & _
                                  "  AND s.SEARCH_NO = @SEARCH_NO" & _
                                  " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO").Replace("#JOUKEN#", _
                                  "  LEFT JOIN LORRIRIA_LENDITM AS l" & _
                                  "  ON s.PATIENT_NO          = l.PATIENT_NO" & _
                                  " AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" & _
                                  " AND 0                     = l.CH_NO"), False)
                ElseIf Not dt Is Nothing AndAlso 0 < dt.Rows.Count AndAlso dt.Rows(0)("UNIT_CD").ToString() = "0" Then
                    ' With UNIT_CD "0", the lending row is matched per department stay: on the
                    ' patient, HSP_HISTORY_NO and the listed row's own CH_NO. For example, take
                    ' one patient with lending rows keyed (1,0), (1,2) and (0,0). The listed row
                    ' (1,2) matches (1,2) here, (1,0) under UNIT_CD "1", and (0,0) under the Else
                    ' branch.
                    db.setSQLDa(("SELECT @SELECTED AS SELECTED" & _
                                  ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" & _
                                  ",s.PATIENT_NO" & _
                                  ",s.HSP_HISTORY_NO" & _
                                  ",s.CH_NO" & _
                                  ",b.PATIENT_NM" & _
                                  ",b.PATIENT_KNM" & _
                                  ",XTM_GENDER.GENDER_NM" & _
                                  ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & _
                                  ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & _
                                  ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & _
                                  ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
                                  ",(SELECT AREA_RNM " & _
                                  "  FROM MTM_AREA" & _
                                  "  WHERE AREA_CD = (" & _
                                  "  SELECT TOP 1 AREA_CD" & _
                                  " FROM LORRIRIA_CH" & _
                                  "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                  "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
                                  " )) AS NEW_AREA_RNM" & _
                                  ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                  ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
                                  ",d.DEATH_AGE" & _
                                  ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                                  ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                                  ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" & _
                                  ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & _
                                  ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & _
                                  ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG_NM" & _
                                  ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG_NM" & _
                                  ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG_NM" & _
                                  ",c.BYOREKI_NO" & _
                                  ",MTM_DEPT.DEPT_RNM" & _
                                  ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" & _
                                  ",c.DEPT_CD" & _
                                  ",MTM_DEPT.DSPORDER as DEPT_DSPORDER" & _
                                  ",MTM_WARD.WARD_CD" & _
                                  ",MTM_WARD.WARD_RNM" & _
                                  ",MTM_WARD.DSPORDER AS WARD_DSPORDER" & _
                                  ",C_STAFF.STAFF_CD AS C_STAFF_CD" & _
                                  ",C_STAFF.STAFF_NM AS C_STAFF_NM" & _
                                  ",C_STAFF.DSPORDER AS C_STAFF_DSPORDER" & _
                                  ",MTM_AREA.AREA_RNM" & _
                                  ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" & _
                                  ",c.START_AGE" & _
                                  ",MTM_HSP_CNL.HSP_CNL_RNM" & _
                                  ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" & _
                                  ",CASE c.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" & _
                                  ",CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" & _
                                  ",MTM_HSP_AIM.HSP_AIM_RNM" & _
                                  ",CONVERT(VARCHAR,c.END_DT,111) AS END_DT" & _
                                  ",c.END_AGE" & _
                                  ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" & _
                                  ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                                  ",CASE WHEN c.HSP_DAYS <> 0 OR NOT c.END_DT IS NULL THEN c.HSP_DAYS" & _
                                  "      WHEN c.START_DT = @SYSDATE THEN @NISUU_INIT" & _
                                  "      ELSE DATEDIFF(day,c.START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" & _
                                  ",MTM_HSP_FORM.HSP_FORM_RNM" & _
                                  ",c.TOTAL_MED_COST" & _
                                  ",CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM" & _
                                  ",CASE c.OPE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OPE_CHK_NM" & _
                                  ",CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" & _
                                  ",CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" & _
                                  ",CASE c.OTHER_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OTHER_DEPT_CHK_NM" & _
                                  ",CONVERT(VARCHAR,c.FIRST_DIAGNOSIS_DT,111) AS FIRST_DIAGNOSIS_DT" & _
                                  ",CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM" & _
                                  ",c.INTRODUCED_NM" & _
                                  ",c.REFERENCE_NM" & _
                                  ",C_JOB.JOB_RNM AS C_JOB_RNM" & _
                                  ",P_JOB.JOB_RNM AS P_JOB_RNM" & _
                                  ",c.DPC_CD" & _
                                  ",c.REMARKS" & _
                                  ",c.COMMENT" & _
                                  ",MTM_REG_STATUS.REG_STATUS_RNM" & _
                                  ",CONVERT(VARCHAR,c.REG_FINISHED_DT,111) AS REG_FINISHED_DT" & _
                                  ",RECORD_MNGSTATUS_CD" & _
                                  "  FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_CH AS c" & _
                                  "              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                                  "                                    AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                                  "                                    AND s.CH_NO          = c.CH_NO" & _
                                  "  LEFT JOIN QUAVOTEC_BASICINFO AS b" & _
                                  "       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                  "  LEFT JOIN LORRIRIA_HSP       AS h" & _
                                  "       ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                  "                                    AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                  "  LEFT JOIN LORRIRIA_DEATH AS d" & _
                                  "           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                  "  LEFT JOIN XTM_GENDER" & _
                                  "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                  "  LEFT JOIN MTM_DEATH_LCT" & _
                                  "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                  "  LEFT JOIN MTM_DEATH_DIV" & _
                                  "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                  "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                                  "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                  "  LEFT JOIN MTM_DEPT" & _
                                  "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                  "  LEFT JOIN MTM_WARD" & _
                                  "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                                  "  LEFT JOIN XTM_STAFF AS C_STAFF" & _
                                  "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                                  "  LEFT JOIN MTM_AREA" & _
                                  "                 ON c.AREA_CD             = MTM_AREA.AREA_CD" & _
                                  "  LEFT JOIN MTM_HSP_CNL" & _
                                  "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                                  "  LEFT JOIN MTM_PLAN_EMERGENCY" & _
                                  "       ON c.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
                                  "  LEFT JOIN MTM_HSP_AIM" & _
                                  "              ON c.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" & _
                                  "  LEFT JOIN MTM_OUT_HSP_CNL" & _
                                  "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                  "  LEFT JOIN MTM_OUT_HSP_OUTCOME" & _
                                  "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                  "  LEFT JOIN MTM_HSP_FORM" & _
                                  "             ON c.HSP_FORM_CD         = MTM_HSP_FORM.HSP_FORM_CD" & _
                                  "  LEFT JOIN MTM_JOB AS C_JOB" & _
                                  "         ON c.CURRENT_JOB_CD      = C_JOB.JOB_CD" & _
                                  "  LEFT JOIN MTM_JOB AS P_JOB" & _
                                  "         ON c.PAST_JOB_CD         = P_JOB.JOB_CD" & _
                                  "  LEFT JOIN MTM_REG_STATUS" & _
                                  "           ON c.REG_STATUS_CD       = MTM_REG_STATUS.REG_STATUS_CD" & _
                                  "#JOUKEN#" & _
                                  " WHERE s.USER_CD   = @USER_CD " & _
                                  "  AND s.SEARCH_NO = @SEARCH_NO" & _
                                  " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO").Replace("#JOUKEN#", _
                                  "  LEFT JOIN LORRIRIA_LENDITM AS l" & _
                                  "  ON s.PATIENT_NO          = l.PATIENT_NO" & _
                                  " AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO" & _
                                  " AND s.CH_NO               = l.CH_NO"), False)
                Else
                    ' In the fallback join, the lending row is matched per patient only, on
                    ' HSP_HISTORY_NO 0 and CH_NO 0. All listed rows of one patient therefore show
                    ' the same lending data, or none if that row does not exist.
                    db.setSQLDa(("SELECT @SELECTED AS SELECTED" & _
                                  ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" & _
                                  ",s.PATIENT_NO" & _
                                  ",s.HSP_HISTORY_NO" & _
                                  ",s.CH_NO" & _
                                  ",b.PATIENT_NM" & _
                                  ",b.PATIENT_KNM" & _
                                  ",XTM_GENDER.GENDER_NM" & _
                                  ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & _
                                  ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & _
                                  ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & _
                                  ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
                                  ",(SELECT AREA_RNM " & _
                                  "  FROM MTM_AREA" & _
                                  "  WHERE AREA_CD = (" & _
                                  "  SELECT TOP 1 AREA_CD" & _
                                  " FROM LORRIRIA_CH" & _
                                  "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                                  "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
                                  " )) AS NEW_AREA_RNM" & _
                                  ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                                  ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
                                  ",d.DEATH_AGE" & _
                                  ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                                  ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                                  ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" & _
                                  ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & _
                                  ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & _
                                  ",CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG_NM" & _
                                  ",CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG_NM" & _
                                  ",CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG_NM" & _
                                  ",c.BYOREKI_NO" & _
                                  ",MTM_DEPT.DEPT_RNM" & _
                                  ",MTM_DEPT.DSPORDER AS DEPT_DSPORDER" & _
                                  ",c.DEPT_CD" & _
                                  ",MTM_DEPT.DSPORDER as DEPT_DSPORDER" & _
                                  ",MTM_WARD.WARD_CD" & _
                                  ",MTM_WARD.WARD_RNM" & _
                                  ",MTM_WARD.DSPORDER AS WARD_DSPORDER" & _
                                  ",C_STAFF.STAFF_CD AS C_STAFF_CD" & _
                                  ",C_STAFF.STAFF_NM AS C_STAFF_NM" & _
                                  ",C_STAFF.DSPORDER AS C_STAFF_DSPORDER" & _
                                  ",MTM_AREA.AREA_RNM" & _
                                  ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" & _
                                  ",c.START_AGE" & _
                                  ",MTM_HSP_CNL.HSP_CNL_RNM" & _
                                  ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" & _
                                  ",CASE c.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" & _
                                  ",CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" & _
                                  ",MTM_HSP_AIM.HSP_AIM_RNM" & _
                                  ",CONVERT(VARCHAR,c.END_DT,111) AS END_DT" & _
                                  ",c.END_AGE" & _
                                  ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" & _
                                  ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
                                  ",CASE WHEN c.HSP_DAYS <> 0 OR NOT c.END_DT IS NULL THEN c.HSP_DAYS" & _
                                  "      WHEN c.START_DT = @SYSDATE THEN @NISUU_INIT" & _
                                  "      ELSE DATEDIFF(day,c.START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" & _
                                  ",MTM_HSP_FORM.HSP_FORM_RNM" & _
                                  ",c.TOTAL_MED_COST" & _
                                  ",CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM" & _
                                  ",CASE c.OPE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OPE_CHK_NM" & _
                                  ",CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" & _
                                  ",CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" & _
                                  ",CASE c.OTHER_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OTHER_DEPT_CHK_NM" & _
                                  ",CONVERT(VARCHAR,c.FIRST_DIAGNOSIS_DT,111) AS FIRST_DIAGNOSIS_DT" & _
                                  ",CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM" & _
                                  ",c.INTRODUCED_NM" & _
                                  ",c.REFERENCE_NM" & _
                                  ",C_JOB.JOB_RNM AS C_JOB_RNM" & _
                                  ",P_JOB.JOB_RNM AS P_JOB_RNM" & _
                                  ",c.DPC_CD" & _
                                  ",c.REMARKS" & _
                                  ",c.COMMENT" & _
                                  ",MTM_REG_STATUS.REG_STATUS_RNM" & _
                                  ",CONVERT(VARCHAR,c.REG_FINISHED_DT,111) AS REG_FINISHED_DT" & _
                                  ",RECORD_MNGSTATUS_CD" & _
                                  "  FROM MTT_SEARCH_RESULT AS s INNER JOIN LORRIRIA_CH AS c" & _
                                  "              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                                  "                                    AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                                  "                                    AND s.CH_NO          = c.CH_NO" & _
                                  "  LEFT JOIN QUAVOTEC_BASICINFO AS b" & _
                                  "       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                                  "  LEFT JOIN LORRIRIA_HSP       AS h" & _
                                  "       ON s.PATIENT_NO          = h.PATIENT_NO" & _
                                  "                                    AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                                  "  LEFT JOIN LORRIRIA_DEATH AS d" & _
                                  "           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                                  "  LEFT JOIN XTM_GENDER" & _
                                  "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                                  "  LEFT JOIN MTM_DEATH_LCT" & _
                                  "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                                  "  LEFT JOIN MTM_DEATH_DIV" & _
                                  "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                                  "  LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                                  "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                                  "  LEFT JOIN MTM_DEPT" & _
                                  "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                                  "  LEFT JOIN MTM_WARD" & _
                                  "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                                  "  LEFT JOIN XTM_STAFF AS C_STAFF" & _
                                  "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                                  "  LEFT JOIN MTM_AREA" & _
                                  "                 ON c.AREA_CD             = MTM_AREA.AREA_CD" & _
                                  "  LEFT JOIN MTM_HSP_CNL" & _
                                  "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                                  "  LEFT JOIN MTM_PLAN_EMERGENCY" & _
                                  "       ON c.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
                                  "  LEFT JOIN MTM_HSP_AIM" & _
                                  "              ON c.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" & _
                                  "  LEFT JOIN MTM_OUT_HSP_CNL" & _
                                  "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                                  "  LEFT JOIN MTM_OUT_HSP_OUTCOME" & _
                                  "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                                  "  LEFT JOIN MTM_HSP_FORM" & _
                                  "             ON c.HSP_FORM_CD         = MTM_HSP_FORM.HSP_FORM_CD" & _
                                  "  LEFT JOIN MTM_JOB AS C_JOB" & _
                                  "         ON c.CURRENT_JOB_CD      = C_JOB.JOB_CD" & _
                                  "  LEFT JOIN MTM_JOB AS P_JOB" & _
                                  "         ON c.PAST_JOB_CD         = P_JOB.JOB_CD" & _
                                  "  LEFT JOIN MTM_REG_STATUS" & _
                                  "           ON c.REG_STATUS_CD       = MTM_REG_STATUS.REG_STATUS_CD" & _
                                  "#JOUKEN#" & _
                                  " WHERE s.USER_CD   = @USER_CD " & _
                                  "  AND s.SEARCH_NO = @SEARCH_NO" & _
                                  " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO").Replace("#JOUKEN#", _
                                  "  LEFT JOIN LORRIRIA_LENDITM AS l" & _
                                  "  ON s.PATIENT_NO          = l.PATIENT_NO" & _
                                  " AND 0                     = l.HSP_HISTORY_NO" & _
                                  " AND 0                     = l.CH_NO"), False)
                End If
                '2012/08/10 UPR End


                setSearchDbParam(db, True)

                '20111015 ADDココから
                db.setParamDa("@SYSDATE", TELREMEX.clsDB.Enum_dbType.dbDateTime)
                ' @NISUU_INIT and @NISUU_PLUS feed the HSP_DAYS CASE. A stored HSP_DAYS is shown
                ' as it is when it is nonzero or when END_DT is set. Otherwise, a stay that starts
                ' on @SYSDATE shows @NISUU_INIT, and any other open stay shows the day difference
                ' from START_DT to @SYSDATE plus @NISUU_PLUS.
                db.setParamDa("@NISUU_INIT", TELREMEX.clsDB.Enum_dbType.dbInt)
                ' Declared as an integer to match the integer arithmetic of the CASE.
                db.setParamDa("@NISUU_PLUS", TELREMEX.clsDB.Enum_dbType.dbInt)

                ' Now is formatted as a date-only string, so the time of day does not reach
                ' @SYSDATE. The START_DT = @SYSDATE test compares against the start of today.
                db.setValDa("@SYSDATE", Now.ToString("yyyy/MM/dd"))
                ' The initial day count comes from environment value ENV_00006. CInt throws when
                ' that value is not numeric, and the exception is rethrown by the outer Catch.
                db.setValDa("@NISUU_INIT", CInt(clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00006)), False)
                ' Reads the number added to the day difference from environment value ENV_00004.
                ' It is converted with CInt and then remapped below before use.
                intNissuPlus = CInt(clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00004))

                ' An environment value of 2 adds nothing; any other value is added as it is. For
                ' example, an open stay that started three days ago shows 3 + 1 = 4 when the value
                ' is 1, and 3 + 0 = 3 when it is 2.
                If intNissuPlus = 2 Then
                    intNissuPlus = 0
                End If
                ' Set only after the remap above, so the query never sees the raw value 2.
                db.setValDa("@NISUU_PLUS", intNissuPlus, False)
                '20111015 ADDココまで

                db.execQueryDa(dtGrid)

                ' Return runs the inner Finally, which disposes db, and then the outer Finally,
                ' which disposes the master table. dtGrid itself is left for the caller.
                Return dtGrid

            Finally
                ' db is still Nothing if the clsDB constructor threw, hence the check.
                If Not db Is Nothing Then
                    ' Disposed through IDisposable whether the master lookup, the parameter setup
                    ' or execQueryDa succeeded or threw.
                    DirectCast(db, IDisposable).Dispose()
                End If
            End Try

        Catch ex As Exception
            ' Rethrows with the original stack trace after no local handling; the outer Finally
            ' still disposes the master table.
            Throw
        Finally
            '2012/08/10 ADD Start
            da = Nothing

            ' The master table exists only if the lookup returned one. It is disposed here because
            ' its UNIT_CD has already chosen the query text.
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
            '2012/08/10 ADD End
        End Try
    End Function

End Class
