''' <summary>
''' Supplies constant result-column names, parameter names and SQL fragments for a search whose
''' WHERE clause is built from optional conditions. Most fragments start with " AND " and use one
''' placeholder that equals a prm constant here, so a condition is added by appending its fragment
''' and binding the parameter of that name. The NULL variants take no parameter and test the column
''' with IS NULL instead. Parameters prefixed B_, HSP_, CH_ and L_ filter the aliases BI, SRH_HSP,
''' SRH_CH and SRH_LI. strSqlDetailSel_Special is a join clause rather than a condition and uses the
''' alias LI.
''' </summary>
Public NotInheritable Class sqlZALVANO020F020

#Region "結果セット用 項目名==シーケンス"

''' <summary>
''' Column names read back from the result set. Each itm value equals its member name without the
''' itm prefix, except itmMAX_LEFTHSP_DT.
''' </summary>
Public Const itmELAPSED_DAYS As String = "ELAPSED_DAYS"

Public Const itmB_PATIENT_NO As String = "B_PATIENT_NO"
Public Const itmB_PATIENT_KNM As String = "B_PATIENT_KNM"
Public Const itmB_GENDER_CD As String = "B_GENDER_CD"
Public Const itmB_FIRSTHSPVST_DT As String = "B_FIRSTHSPVST_DT"
Public Const itmB_LASTLEFTHSP_DT As String = "B_LASTLEFTHSP_DT"
Public Const itmB_LASTHSPVST_DT As String = "B_LASTHSPVST_DT"

Public Const itmHSP_BYOREKI_NO As String = "HSP_BYOREKI_NO"
Public Const itmHSP_WARD_CD As String = "HSP_WARD_CD"
Public Const itmHSP_DEPT_CD As String = "HSP_DEPT_CD"
Public Const itmHSP_DOCTOR_CD As String = "HSP_DOCTOR_CD"
Public Const itmHSP_OUT_HSP_DT As String = "HSP_OUT_HSP_DT"

Public Const itmCH_BYOREKI_NO As String = "CH_BYOREKI_NO"
Public Const itmCH_WARD_CD As String = "CH_WARD_CD"
Public Const itmCH_DEPT_CD As String = "CH_DEPT_CD"
Public Const itmCH_DOCTOR_CD As String = "CH_DOCTOR_CD"
Public Const itmCH_OUT_HSP_DT As String = "CH_OUT_HSP_DT"

''' <summary>
''' The column name held here is MAX_HSP_HISTORY_NO, so code that reads this column through this
''' constant looks up MAX_HSP_HISTORY_NO.
''' </summary>
Public Const itmMAX_LEFTHSP_DT As String = "MAX_HSP_HISTORY_NO"

Public Const itmL_LENDITEM_CD As String = "L_LENDITEM_CD"
Public Const itmL_SLIP_CD As String = "L_SLIP_CD"
Public Const itmL_ISSUE_DT As String = "L_ISSUE_DT"
Public Const itmL_BORROWER_DIV As String = "L_BORROWER_DIV"
Public Const itmL_LENDAIM_CD As String = "L_LENDAIM_CD"
Public Const itmL_LCT_CD As String = "L_LCT_CD"
Public Const itmL_EXPECTBACK_DT As String = "L_EXPECTBACK_DT"
Public Const itmL_BORROWER_CD As String = "L_BORROWER_CD"

#End Region

#Region "パラメータ"

''' <summary>
''' Bound to the cutoff in strSqlDetailSel_ELAPSED_DAYS, where it is compared directly with
''' SRH_LI.EXPECTBACK_DT, so the bound value must be comparable with that column.
''' </summary>
Public Const prmELAPSED_DAYS As String = "@ELAPSED_DAYS"

''' <summary>
''' Each prm value is the @-prefixed placeholder written in the fragments below, and the spelling
''' must match exactly or the placeholder stays unbound.
''' </summary>
Public Const prmB_PATIENT_NO		As String = "@B_PATIENT_NO"
Public Const prmB_PATIENT_KNM		As String = "@B_PATIENT_KNM"
''' <summary>
''' Selects which branch of strSqlDetailSel_PATIENT_KNM is active, and only the values 1 to 4 enable
''' a branch.
''' </summary>
Public Const prmB_RDO_PATIENT_KNM As String = "@B_RDO_PATIENT_KNM"
Public Const prmB_GENDER_CD			As String = "@B_GENDER_CD"

''' <summary>
''' The From and To names end in DTFROM and DTTO with no underscore, matching the placeholders in
''' the BETWEEN, FROM and TO fragments. When a one-sided fragment is used, only the bound it
''' references needs binding.
''' </summary>
Public Const prmB_FIRSTHSPVST_DT_From As String = "@B_FIRSTHSPVST_DTFROM"
Public Const prmB_FIRSTHSPVST_DT_To As String = "@B_FIRSTHSPVST_DTTO"

Public Const prmB_LASTLEFTHSP_DT_From As String = "@B_LASTLEFTHSP_DTFROM"
Public Const prmB_LASTLEFTHSP_DT_To As String = "@B_LASTLEFTHSP_DTTO"

Public Const prmB_LASTHSPVST_DT_From As String = "@B_LASTHSPVST_DTFROM"
Public Const prmB_LASTHSPVST_DT_To As String = "@B_LASTHSPVST_DTTO"

Public Const prmHSP_BYOREKI_NO	As String = "@HSP_BYOREKI_NO"
Public Const prmHSP_WARD_CD			As String = "@HSP_WARD_CD"
Public Const prmHSP_DEPT_CD			As String = "@HSP_DEPT_CD"
Public Const prmHSP_DOCTOR_CD		As String = "@HSP_DOCTOR_CD"

Public Const prmHSP_OUT_HSP_DT_From As String = "@HSP_OUT_HSP_DTFROM"
Public Const prmHSP_OUT_HSP_DT_To As String = "@HSP_OUT_HSP_DTTO"

Public Const prmCH_BYOREKI_NO	As String = "@CH_BYOREKI_NO"
Public Const prmCH_WARD_CD		As String = "@CH_WARD_CD"
Public Const prmCH_DEPT_CD		As String = "@CH_DEPT_CD"
Public Const prmCH_DOCTOR_CD	As String = "@CH_DOCTOR_CD"

''' <summary>
''' This pair is used by the strSqlDetailSel_CH_OUT_HSP_DT fragments, which filter SRH_CH.END_DT.
''' </summary>
Public Const prmCH_END_DT_From As String = "@CH_END_DTFROM"
Public Const prmCH_END_DT_To As String = "@CH_END_DTTO"

''' <summary>
''' Only strSqlDetailSel_Special references this placeholder, and it caps the OUT_HSP_DT of the
''' stays that take part in the join.
''' </summary>
Public Const prmMAX_LEFTHSP_DT As String = "@MAX_LEFTHSP_DT"

Public Const prmL_LENDITEM_CD As String = "@L_LENDITEM_CD"
Public Const prmL_SLIP_CD As String = "@L_SLIP_CD"

Public Const prmL_ISSUE_DT_From As String = "@L_ISSUE_DTFROM"
Public Const prmL_ISSUE_DT_To As String = "@L_ISSUE_DTTO"

''' <summary>
''' Shared by the EQUAL and NOT_EQUAL fragments of BORROWER_DIV. LENDAIM_CD and LCT_CD pair their
''' parameters the same way.
''' </summary>
Public Const prmL_BORROWER_DIV As String = "@L_BORROWER_DIV"
Public Const prmL_LENDAIM_CD As String = "@L_LENDAIM_CD"
Public Const prmL_LCT_CD As String = "@L_LCT_CD"

Public Const prmL_EXPECTBACK_DT_From As String = "@L_EXPECTBACK_DTFROM"
Public Const prmL_EXPECTBACK_DT_To As String = "@L_EXPECTBACK_DTTO"

Public Const prmL_BORROWER_CD As String = "@L_BORROWER_CD"


#End Region

#Region "SQL文"
''' <summary>
''' Uses strict less-than, so a row whose EXPECTBACK_DT equals the cutoff is excluded, unlike the
''' inclusive range fragments. Every fragment begins with a space so it can be appended straight
''' after the preceding text.
''' </summary>
Public Const strSqlDetailSel_ELAPSED_DAYS As String = " AND SRH_LI.EXPECTBACK_DT < @ELAPSED_DAYS"

''' <summary>
''' Equality against a DBNull parameter is unknown in SQL and drops every row, so a search for a
''' missing value must use the _NULL variant instead.
''' </summary>
Public Const strSqlDetailSel_PATIENT_NO As String = " AND BI.PATIENT_NO = @B_PATIENT_NO"

Public Const strSqlDetailSel_PATIENT_NO_NULL As String = " AND BI.PATIENT_NO IS NULL "

Public Const strSqlDetailSel_PATIENT_KNM As String = " AND ((1 = @B_RDO_PATIENT_KNM AND (BI.PATIENT_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS1_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS2_KNM LIKE @B_PATIENT_KNM)) " &
                                                    " OR " &
                                                    " (2 = @B_RDO_PATIENT_KNM AND (BI.PATIENT_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS1_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS2_KNM LIKE @B_PATIENT_KNM)) " &
                                                    " OR " &
                                                    " (3 = @B_RDO_PATIENT_KNM AND (BI.PATIENT_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS1_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS2_KNM LIKE @B_PATIENT_KNM)) " &
                                                    " OR " &
                                                    " (4 = @B_RDO_PATIENT_KNM AND (BI.PATIENT_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS1_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS2_KNM LIKE @B_PATIENT_KNM)))"
                                                    
Public Const strSqlDetailSel_PATIENT_KNM_NULL As String = " AND BI.PATIENT_KNM IS NULL "

Public Const strSqlDetailSel_GENDER_CD As String = " AND BI.GENDER_CD = @B_GENDER_CD"
Public Const strSqlDetailSel_GENDER_CD_NULL As String = " AND BI.GENDER_CD IS NULL "

''' <summary>
''' BETWEEN includes both ends, and the one-sided FROM and TO forms use &gt;= and &lt;= to match. A
''' row dated exactly on the bound is returned whether both ends are given or only
''' one is given. The same holds for every date filter below.
''' </summary>
Public Const strSqlDetailSel_FIRSTHSPVST_DT_BETWEEN As String = " AND BI.FIRSTHSPVST_DT BETWEEN @B_FIRSTHSPVST_DTFROM AND @B_FIRSTHSPVST_DTTO"
Public Const strSqlDetailSel_FIRSTHSPVST_DT_FROM As String = " AND BI.FIRSTHSPVST_DT >= @B_FIRSTHSPVST_DTFROM"
Public Const strSqlDetailSel_FIRSTHSPVST_DT_TO As String = " AND BI.FIRSTHSPVST_DT <= @B_FIRSTHSPVST_DTTO"
Public Const strSqlDetailSel_FIRSTHSPVST_DT_NULL As String = " AND BI.FIRSTHSPVST_DT IS NULL "

Public Const strSqlDetailSel_LASTLEFTHSP_DT_BETWEEN As String = " AND BI.LASTLEFTHSP_DT BETWEEN @B_LASTLEFTHSP_DTFROM AND @B_LASTLEFTHSP_DTTO"
Public Const strSqlDetailSel_LASTLEFTHSP_DT_FROM As String = " AND BI.LASTLEFTHSP_DT >= @B_LASTLEFTHSP_DTFROM"
Public Const strSqlDetailSel_LASTLEFTHSP_DT_TO As String = " AND BI.LASTLEFTHSP_DT <= @B_LASTLEFTHSP_DTTO"
Public Const strSqlDetailSel_LASTLEFTHSP_DT_NULL As String = " AND BI.LASTLEFTHSP_DT IS NULL "

Public Const strSqlDetailSel_LASTHSPVST_DT_BETWEEN As String = " AND BI.LASTHSPVST_DT BETWEEN @B_LASTHSPVST_DTFROM AND @B_LASTHSPVST_DTTO"
Public Const strSqlDetailSel_LASTHSPVST_DT_FROM As String = " AND BI.LASTHSPVST_DT >= @B_LASTHSPVST_DTFROM"
Public Const strSqlDetailSel_LASTHSPVST_DT_TO As String = " AND BI.LASTHSPVST_DT <= @B_LASTHSPVST_DTTO"
Public Const strSqlDetailSel_LASTHSPVST_DT_NULL As String = " AND BI.LASTHSPVST_DT IS NULL "

''' <summary>
''' Each HSP fragment pairs an equality form with an IS NULL form on the same SRH_HSP column. The
''' two forms are alternatives: appending both gives col = x AND col IS NULL, which matches nothing.
''' </summary>
Public Const strSqlDetailSel_HSP_BYOREKI_NO As String = " AND SRH_HSP.BYOREKI_NO = @HSP_BYOREKI_NO"
Public Const strSqlDetailSel_HSP_BYOREKI_NO_NULL As String = " AND SRH_HSP.BYOREKI_NO IS NULL "

Public Const strSqlDetailSel_HSP_WARD_CD As String = " AND SRH_HSP.WARD_CD = @HSP_WARD_CD"
Public Const strSqlDetailSel_HSP_WARD_CD_NULL As String = " AND SRH_HSP.WARD_CD IS NULL "

Public Const strSqlDetailSel_HSP_DEPT_CD As String = " AND SRH_HSP.DEPT_CD = @HSP_DEPT_CD"
Public Const strSqlDetailSel_HSP_DEPT_CD_NULL As String = " AND SRH_HSP.DEPT_CD IS NULL "

Public Const strSqlDetailSel_HSP_DOCTOR_CD As String = " AND SRH_HSP.DOCTOR_CD = @HSP_DOCTOR_CD"
Public Const strSqlDetailSel_HSP_DOCTOR_CD_NULL As String = " AND SRH_HSP.DOCTOR_CD IS NULL "

Public Const strSqlDetailSel_HSP_OUT_HSP_DT_BETWEEN As String = " AND SRH_HSP.OUT_HSP_DT BETWEEN @HSP_OUT_HSP_DTFROM AND @HSP_OUT_HSP_DTTO"
Public Const strSqlDetailSel_HSP_OUT_HSP_DT_FROM As String = " AND SRH_HSP.OUT_HSP_DT >= @HSP_OUT_HSP_DTFROM"
Public Const strSqlDetailSel_HSP_OUT_HSP_DT_TO As String = " AND SRH_HSP.OUT_HSP_DT <= @HSP_OUT_HSP_DTTO"
Public Const strSqlDetailSel_HSP_OUT_HSP_DT_NULL As String = " AND SRH_HSP.OUT_HSP_DT IS NULL "

''' <summary>
''' The CH fragments follow the HSP set but read SRH_CH columns with the CH_ parameters.
''' </summary>
Public Const strSqlDetailSel_CH_BYOREKI_NO As String = " AND SRH_CH.BYOREKI_NO = @CH_BYOREKI_NO"
Public Const strSqlDetailSel_CH_BYOREKI_NO_NULL As String = " AND SRH_CH.BYOREKI_NO IS NULL "

Public Const strSqlDetailSel_CH_WARD_CD As String = " AND SRH_CH.WARD_CD = @CH_WARD_CD"
Public Const strSqlDetailSel_CH_WARD_CD_NULL As String = " AND SRH_CH.WARD_CD IS NULL "

Public Const strSqlDetailSel_CH_DEPT_CD As String = " AND SRH_CH.DEPT_CD = @CH_DEPT_CD"
Public Const strSqlDetailSel_CH_DEPT_CD_NULL As String = " AND SRH_CH.DEPT_CD IS NULL "

Public Const strSqlDetailSel_CH_DOCTOR_CD As String = " AND SRH_CH.DOCTOR_CD = @CH_DOCTOR_CD"
Public Const strSqlDetailSel_CH_DOCTOR_CD_NULL As String = " AND SRH_CH.DOCTOR_CD IS NULL "

Public Const strSqlDetailSel_CH_OUT_HSP_DT_BETWEEN As String = " AND SRH_CH.END_DT BETWEEN @CH_END_DTFROM AND @CH_END_DTTO"
Public Const strSqlDetailSel_CH_OUT_HSP_DT_FROM As String = " AND SRH_CH.END_DT >= @CH_END_DTFROM"
Public Const strSqlDetailSel_CH_OUT_HSP_DT_TO As String = " AND SRH_CH.END_DT <= @CH_END_DTTO"
Public Const strSqlDetailSel_CH_OUT_HSP_DT_NULL As String = " AND SRH_CH.END_DT IS NULL "

Public Const strSqlDetailSel_Special As String = " INNER JOIN" &
                                               " ( SELECT HSP_A.PATIENT_NO,HSP_A.HSP_HISTORY_NO,HSP_A.OUT_HSP_DT FROM LORRIRIA_HSP HSP_A WHERE HSP_A.OUT_HSP_DT <= @MAX_LEFTHSP_DT ) SP" &
                                               " ON LI.PATIENT_NO = SP.PATIENT_NO" &
                                               " AND (LI.HSP_HISTORY_NO = SP.HSP_HISTORY_NO " &
                                               " OR " &
                                               " LI.HSP_HISTORY_NO = 0)" &
                                               " AND " &
                                               " LI.CH_NO <= 1"

''' <summary>
''' L fragments test SRH_LI columns, and the LENDITEM_CD and SLIP_CD pairs offer only equality or IS
''' NULL.
''' </summary>
Public Const strSqlDetailSel_L_LENDITEM_CD As String = " AND SRH_LI.LENDITEM_CD = @L_LENDITEM_CD"
Public Const strSqlDetailSel_L_LENDITEM_CD_NULL As String = " AND SRH_LI.LENDITEM_CD IS NULL "

Public Const strSqlDetailSel_L_SLIP_CD As String = " AND SRH_LI.SLIP_CD = @L_SLIP_CD"
Public Const strSqlDetailSel_L_SLIP_CD_NULL As String = " AND SRH_LI.SLIP_CD IS NULL "

Public Const strSqlDetailSel_L_ISSUE_DT_BETWEEN As String = " AND SRH_LI.ISSUE_DT BETWEEN @L_ISSUE_DTFROM AND @L_ISSUE_DTTO"
Public Const strSqlDetailSel_L_ISSUE_DT_FROM As String = " AND SRH_LI.ISSUE_DT >= @L_ISSUE_DTFROM"
Public Const strSqlDetailSel_L_ISSUE_DT_TO As String = " AND SRH_LI.ISSUE_DT <= @L_ISSUE_DTTO"
Public Const strSqlDetailSel_L_ISSUE_DT_NULL As String = " AND SRH_LI.ISSUE_DT IS NULL "

''' <summary>
''' NOT_EQUAL also drops rows whose BORROWER_DIV is NULL, since NULL &lt;&gt; value is unknown,
''' while NOT_NULL keeps every row that has any value. The LENDAIM_CD and LCT_CD groups below follow
''' the same four forms.
''' </summary>
Public Const strSqlDetailSel_L_BORROWER_DIV_NOT_EQUAL As String = " AND SRH_LI.BORROWER_DIV <> @L_BORROWER_DIV"
Public Const strSqlDetailSel_L_BORROWER_DIV_EQUAL As String = " AND SRH_LI.BORROWER_DIV = @L_BORROWER_DIV"
Public Const strSqlDetailSel_L_BORROWER_DIV_NOT_NULL As String = " AND SRH_LI.BORROWER_DIV IS NOT NULL "
Public Const strSqlDetailSel_L_BORROWER_DIV_NULL As String = " AND SRH_LI.BORROWER_DIV IS NULL "

Public Const strSqlDetailSel_L_LENDAIM_CD_NOT_EQUAL As String = " AND SRH_LI.LENDAIM_CD <> @L_LENDAIM_CD"
Public Const strSqlDetailSel_L_LENDAIM_CD_EQUAL As String = " AND SRH_LI.LENDAIM_CD = @L_LENDAIM_CD"
Public Const strSqlDetailSel_L_LENDAIM_CD_NOT_NULL As String = " AND SRH_LI.LENDAIM_CD IS NOT NULL "
Public Const strSqlDetailSel_L_LENDAIM_CD_NULL As String = " AND SRH_LI.LENDAIM_CD IS NULL "

Public Const strSqlDetailSel_L_LCT_CD_NOT_EQUAL As String = " AND SRH_LI.LCT_CD <> @L_LCT_CD"
Public Const strSqlDetailSel_L_LCT_CD_EQUAL As String = " AND SRH_LI.LCT_CD = @L_LCT_CD"
Public Const strSqlDetailSel_L_LCT_CD_NOT_NULL As String = " AND SRH_LI.LCT_CD IS NOT NULL "
Public Const strSqlDetailSel_L_LCT_CD_NULL As String = " AND SRH_LI.LCT_CD IS NULL "

''' <summary>
''' When these are ANDed with strSqlDetailSel_ELAPSED_DAYS on the same column, only the overlap
''' passes. With FROM set and a later cutoff, a date passes only if it is at or above the lower
''' bound and strictly below the cutoff.
''' </summary>
Public Const strSqlDetailSel_L_EXPECTBACK_DT_BETWEEN As String = " AND SRH_LI.EXPECTBACK_DT BETWEEN @L_EXPECTBACK_DTFROM AND @L_EXPECTBACK_DTTO"
Public Const strSqlDetailSel_L_EXPECTBACK_DT_FROM As String = " AND SRH_LI.EXPECTBACK_DT >= @L_EXPECTBACK_DTFROM"
Public Const strSqlDetailSel_L_EXPECTBACK_DT_TO As String = " AND SRH_LI.EXPECTBACK_DT <= @L_EXPECTBACK_DTTO"
Public Const strSqlDetailSel_L_EXPECTBACK_DT_NULL As String = " AND SRH_LI.EXPECTBACK_DT IS NULL "


''' <summary>
''' Exact match only: unlike the name filter, there is no LIKE form for the borrower code.
''' </summary>
Public Const strSqlDetailSel_L_BORROWER_CD As String = " AND SRH_LI.BORROWER_CD = @L_BORROWER_CD"
Public Const strSqlDetailSel_L_BORROWER_CD_NULL As String = " AND SRH_LI.BORROWER_CD IS NULL "


#End Region

End Class
