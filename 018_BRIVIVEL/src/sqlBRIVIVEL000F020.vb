Public NotInheritable Class sqlBRIVIVEL000F020

#Region "Item_Declaration"
    '基本属性
    Public Const itmPATIENT_NO As String = "PATIENT_NO"            '    患者番号
    ''' <summary>
    ''' Each itm constant equals a column alias used in all three queries, so renaming an alias in a
    ''' query also requires changing the matching constant.
    ''' </summary>
    Public Const itmPATIENT_NM As String = "PATIENT_NM"            '    患者名称
    Public Const itmGENDER_NM As String = "GENDER_NM"            '   性別名称
    Public Const itmBIRTH_DT As String = "BIRTH_DT"              '   生年月日

    '履歴属性	
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"        '    入院履歴№	
    ''' <summary>
    ''' The patient query returns HSP_HISTORY_NO as 0, and both the patient and hospitalization
    ''' queries return CH_NO as 0, so a 0 here marks a level the query did not select.
    ''' </summary>
    Public Const itmCH_NO As String = "CH_NO"                          '    CH_NO	
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"                '    病歴№	
    Public Const itmDEPT_NM As String = "DEPT_NM"                      '    診療科名称
    ''' <summary>
    ''' START_DT and END_DT come from HSP_DT and OUT_HSP_DT in hospitalization rows and from the CH
    ''' dates in CH rows, but the patient query returns them as empty strings, so a reader must not
    ''' assume a date value.
    ''' </summary>
    Public Const itmSTART_DT As String = "START_DT"                    '    入院日時
    Public Const itmEND_DT As String = "END_DT"                        '    退院日時
    Public Const itmHSP_CNL_NM As String = "HSP_CNL_NM"                '    入院経路名称
    Public Const itmOUT_HSP_CNL_NM As String = "OUT_HSP_CNL_NM"        '    退院経路名称	
    Public Const itmOUT_HSP_OUTCOME_NM As String = "OUT_HSP_OUTCOME_NM"    ' 転帰名称	
    Public Const itmWARD_NM As String = "WARD_NM"      '                病棟名称
    Public Const itmSTAFF_NM As String = "STAFF_NM"      '          医師名称

#End Region

#Region "Param_Declaration"
    ''' <summary>
    ''' Each name matches its placeholder exactly; a parameter added under a different name would
    ''' leave the placeholder unbound.
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"    '    患者番号
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"    '    入院履歴№	
    Public Const prmCH_NO As String = "@CH_NO"    '   CH№	
#End Region

#Region "SQL_Declaration"
    ''' <summary>
    ''' Returns the patient's basic columns and fills every history column with 0 or an empty
    ''' string. The gender is a LEFT JOIN, so a patient with no matching gender row still returns a
    ''' row with a null GENDER_NM. A patient number absent from QUAVOTEC_BASICINFO returns no rows.
    ''' </summary>
    Public Const sqlSel_Patient As String = _
     "SELECT  " & _
     "BI.PATIENT_NO,  " & _
     "BI.PATIENT_NM,  " & _
     "BI.BIRTH_DT,  " & _
     "GEN.GENDER_NM,  " & _
     " 0 AS HSP_HISTORY_NO, " & _
     " 0 AS CH_NO, " & _
     " '' AS BYOREKI_NO, " & _
     " '' AS DEPT_NM, " & _
     " '' AS WARD_NM, " & _
     " '' AS START_DT, " & _
     " '' AS END_DT, " & _
     " '' AS OUT_HSP_CNL_NM, " & _
     " '' AS HSP_CNL_NM, " & _
     " '' AS OUT_HSP_OUTCOME_NM, " & _
     " '' AS STAFF_NM " & _
     " FROM QUAVOTEC_BASICINFO BI" & _
     " LEFT JOIN XTM_GENDER GEN " & _
     " ON BI.GENDER_CD = GEN.GENDER_CD " & _
     " WHERE BI.PATIENT_NO = @PATIENT_NO"

    Public Const sqlSel_Hsp As String = _
     "SELECT  " & _
     "BI.PATIENT_NO,  " & _
     "BI.PATIENT_NM,  " & _
     "BI.BIRTH_DT,  " & _
     "GEN.GENDER_NM,  " & _
     "HSP.HSP_HISTORY_NO, " & _
     " 0 AS CH_NO,  " & _
     "HSP.BYOREKI_NO,  " & _
     "DEP.DEPT_NM,  " & _
     "WAR.WARD_NM,  " & _
     "HSP.HSP_DT AS START_DT,  " & _
     "HSP.OUT_HSP_DT AS END_DT,  " & _
     "OHC.OUT_HSP_CNL_NM,  " & _
     "HSC.HSP_CNL_NM,  " & _
     "OHO.OUT_HSP_OUTCOME_NM,  " & _
     "SF.STAFF_NM  " & _
     "FROM QUAVOTEC_BASICINFO BI" & _
     " INNER JOIN LORRIRIA_HSP HSP " & _
     " ON BI.PATIENT_NO = HSP.PATIENT_NO " & _
     " AND HSP.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
     " LEFT JOIN MTM_DEPT DEP " & _
     " ON HSP.DEPT_CD = DEP.DEPT_CD " & _
     " LEFT JOIN MTM_OUT_HSP_CNL OHC " & _
     " ON HSP.OUT_HSP_CNL_CD = OHC.OUT_HSP_CNL_CD " & _
     " LEFT JOIN MTM_HSP_CNL HSC " & _
     " ON HSP.HSP_CNL_CD = HSC.HSP_CNL_CD " & _
     "LEFT JOIN MTM_OUT_HSP_OUTCOME" & vbTab & "OHO " & _
     " ON HSP.OUT_HSP_OUTCOME_CD = OHO.OUT_HSP_OUTCOME_CD " & _
     " LEFT JOIN MTM_WARD" & vbTab & "WAR " & _
     " On HSP.WARD_CD = WAR.WARD_CD  " & _
     "LEFT JOIN XTM_GENDER GEN " & _
     " ON BI.GENDER_CD = GEN.GENDER_CD  " & _
     "LEFT JOIN XTM_STAFF SF " & _
     " ON HSP.DOCTOR_CD = SF.STAFF_CD " & _
     " WHERE BI.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' Uses the same column shape but reads from LORRIRIA_CH, matched on both the history number
    ''' and the CH number. The CH start route comes from START_CNL_CD, and the end route and outcome
    ''' come from END_CNL_CD and END_OUTCOME_CD. These codes are looked up in the same route and
    ''' outcome tables as the hospitalization query, so the output names match it.
    ''' </summary>
    Public Const sqlSel_Ch As String = _
     "SELECT  " & _
     "BI.PATIENT_NO,  " & _
     "BI.PATIENT_NM,  " & _
     "BI.BIRTH_DT,  " & _
     "GEN.GENDER_NM,  " & _
     "CH.HSP_HISTORY_NO,  " & _
     "CH.CH_NO,  " & _
     "CH.BYOREKI_NO,  " & _
     "DEP.DEPT_NM,  " & _
     "WAR.WARD_NM,  " & _
     "CH.START_DT,  " & _
     "CH.END_DT,  " & _
     "OHC.OUT_HSP_CNL_NM,  " & _
     "HSC.HSP_CNL_NM,  " & _
     "OHO.OUT_HSP_OUTCOME_NM,  " & _
     "SF.STAFF_NM  " & _
     "FROM QUAVOTEC_BASICINFO BI" & _
     " INNER JOIN LORRIRIA_CH CH " & _
     " ON BI.PATIENT_NO = CH.PATIENT_NO " & _
     " AND CH.HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
     " AND CH.CH_NO = @CH_NO" & _
     " LEFT JOIN MTM_DEPT DEP " & _
     " ON CH.DEPT_CD = DEP.DEPT_CD " & _
     " LEFT JOIN MTM_OUT_HSP_CNL OHC " & _
     " ON CH.END_CNL_CD = OHC.OUT_HSP_CNL_CD " & _
     " LEFT JOIN MTM_HSP_CNL HSC " & _
     " ON CH.START_CNL_CD = HSC.HSP_CNL_CD " & _
     "LEFT JOIN MTM_OUT_HSP_OUTCOME" & vbTab & "OHO " & _
     " ON CH.END_OUTCOME_CD = OHO.OUT_HSP_OUTCOME_CD " & _
     " LEFT JOIN MTM_WARD" & vbTab & "WAR " & _
     " On CH.WARD_CD = WAR.WARD_CD  " & _
     "LEFT JOIN XTM_GENDER GEN " & _
     " ON BI.GENDER_CD = GEN.GENDER_CD  " & _
     "LEFT JOIN XTM_STAFF SF " & _
     " ON CH.DOCTOR_CD = SF.STAFF_CD " & _
     " WHERE BI.PATIENT_NO = @PATIENT_NO"
#End Region

End Class
