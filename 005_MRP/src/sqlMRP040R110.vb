Imports System.Data.SqlClient

''' <summary>
''' Holds the SQL text that fills a set of print work tables for one HOST_NM: the heading, disease,
''' operation, assist and medical cost tables. The delete statements clear that host's rows first.
''' The heading insert then adds one row per stay, and sqlUpd fills it from joined patient, death
''' and stay rows. The disease, operation, assist and cost inserts all select from that host's
''' heading rows, so the heading insert must run before them. Some statements carry {0}, {1} and {2}
''' markers that must be filled with String.Format before they run; the assist updates put a column
''' name into {1} both bare and in quotes.
''' </summary>
Public NotInheritable Class sqlMRP040R110

#Region "0.共通"

#Region "0-1.MTW_DPC_HSP_PRINT_HEADING"

#Region "0-1-2-1.DELETE"
    ''' <summary>
    ''' [I01_Del_Heading]DELETE
    ''' </summary>
    Public Const sqlDel_HEADING As String _
        = "DELETE FROM MTW_DPC_HSP_PRINT_HEADING WHERE HOST_NM=@HOST_NM"
#End Region '-----------------------------------------------------------------------------------------------------

#End Region
    '=========================================================================================================

#Region "0-2.MTW_DPC_HSP_PRINT_DISEASE"

#Region "0-2-1-1.DELETE"
    ''' <summary>
    ''' [I03_Delete_Disease]DELETE
    ''' </summary>
    Public Const sqlDel_DISEASE As String _
        = "DELETE FROM MTW_DPC_HSP_PRINT_DISEASE WHERE HOST_NM=@HOST_NM"
#End Region
    '-----------------------------------------------------------------------------------------------------

#End Region
    '=========================================================================================================

#Region "0-3.MTW_DPC_HSP_PRINT_OPE"

#Region "0-3-1-1.DELETE"
    ''' <summary>
    ''' [I05_Del_Ope]DELETE
    ''' </summary>
    Public Const sqlDel_OPE As String _
        = "DELETE FROM MTW_DPC_HSP_PRINT_OPE WHERE HOST_NM=@HOST_NM"
#End Region
    '-----------------------------------------------------------------------------------------------------

#End Region
    '=========================================================================================================

#Region "0-4.MTW_DPC_HSP_PRINT_ASST"

#Region "0-4-1-1.DELETE"
    ''' <summary>
    ''' [I07_Del_Asst]DELETE
    ''' </summary>
    Public Const sqlDel_ASST As String _
        = "DELETE FROM MTW_DPC_HSP_PRINT_ASST WHERE HOST_NM=@HOST_NM"
#End Region
    '-----------------------------------------------------------------------------------------------------

#End Region
    '=========================================================================================================

#Region "0-5.MTW_DPC_HSP_PRINT_MED_COST"

#Region "0-5-1-1.DELETE"
    ''' <summary>
    ''' [I09_Del_Med]DELETE
    ''' </summary>
    Public Const sqlDel_MED As String _
        = "DELETE FROM MTW_DPC_HSP_PRINT_MED_COST WHERE HOST_NM=@HOST_NM"
#End Region
    '-----------------------------------------------------------------------------------------------------

#End Region
    '=========================================================================================================

    '=====================================================================================================

#End Region

#Region "1.基本情報"

#Region "1-1-1-1.INSERT"
    ''' <summary>
    ''' [I02_Ins_Heading]INSERT
    ''' </summary>
    Public Const sqlIns As String _
        = "INSERT INTO MTW_DPC_HSP_PRINT_HEADING" _
        & " ( HOST_NM" _
        & ",DSPORDER" _
        & ",PATIENT_NO" _
        & ",HSP_HISTORY_NO" _
        & ",LASTUPDUSER_CD" _
        & ",LASTUPD_DT)" _
        & " VALUES" _
        & " ( @HOST_NM" _
        & ",@DSPORDER" _
        & ",@PATIENT_NO" _
        & ",@HSP_HISTORY_NO" _
        & ",@LASTUPDUSER_CD" _
        & ",@LASTUPD_DT)"

#End Region
    '---------------------------------------------------------------------------------------------------------

#Region "1-1-1-2.UPDATE"
    ''' <summary>
    ''' [I02_Upd_Heading]UPDATE
    ''' </summary>
    '''<remarks>
    '''退院時転帰==>OUT_HSP_OUTCOME_CD
    '''総医療費==>TOTAL_MED_COST
    '''死亡の状態==>DEATH_DIV
    '''最後に入院した日==>LAST_OUT_HSP_DT
    '''</remarks>
    Public Const sqlUpd As String _
        = "UPDATE MTW_DPC_HSP_PRINT_HEADING" _
        & " SET BYOREKI_NO               = h.BYOREKI_NO" _
        & ",PATIENT_NM               = b.PATIENT_NM" _
        & ",PATIENT_KNM              = b.PATIENT_KNM" _
        & ",GENDER_CD                = b.GENDER_CD" _
        & ",BIRTH_DT                 = b.BIRTH_DT" _
        & ",DEPT_CD                  = h.DEPT_CD" _
        & ",WARD_CD                  = h.WARD_CD" _
        & ",DOCTOR_CD                = h.DOCTOR_CD" _
        & ",HSP_CNL_CD               = h.HSP_CNL_CD" _
        & ",READMISSION_FLG          = h.READMISSION_FLG" _
        & ",HSP_AIM_CD               = h.HSP_AIM_CD" _
        & ",HSP_DT                   = h.HSP_DT" _
        & ",HSP_AGE                  = h.HSP_AGE" _
        & ",HSP_MONTH_AGE            = h.HSP_MONTH_AGE" _
        & ",HSP_DAY_AGE              = h.HSP_DAY_AGE" _
        & ",OUT_HSP_DT               = h.OUT_HSP_DT" _
        & ",OUT_HSP_AGE              = h.OUT_HSP_AGE" _
        & ",OUT_HSP_MONTH_AGE        = h.OUT_HSP_MONTH_AGE" _
        & ",OUT_HSP_DAY_AGE          = h.OUT_HSP_DAY_AGE" _
        & ",OUT_HSP_CNL_CD           = h.OUT_HSP_CNL_CD" _
        & ",OUT_HSP_OUTCOME_CD       = h.OUT_HSP_OUTCOME_CD" _
        & ",HSP_DAYS                 = h.HSP_DAYS" _
        & ",CHANGE_DEPT_CHK          = h.CHANGE_DEPT_CHK" _
        & ",TAKE_AMBULANCE_CHK       = h.TAKE_AMBULANCE_CHK" _
        & ",PLAN_EMERGENCY_CD        = h.PLAN_EMERGENCY_CD" _
        & ",CLINICAL_TRIAL_CHK       = h.CLINICAL_TRIAL_CHK" _
        & ",LAST_OUT_HSP_DT          = h.LAST_OUT_HSP_DT" _
        & ",LAST_SELF_OTHER_HSP_DIV  = h.LAST_SELF_OTHER_HSP_DIV" _
        & ",DPC_NO                   = h.DPC_NO" _
        & ",TOTAL_MED_COST           = h.TOTAL_MED_COST" _
        & ",DEATH_DIV                = d.DEATH_DIV" _
        & ",SAME_DISEASE_LAST_HSP_DT = h.SAME_DISEASE_LAST_HSP_DT" _
        & ",REMARKS                  = h.REMARKS" _
        & ",HSP_INFECTION_CHK        = h.HSP_INFECTION_CHK" _
        & ",HSP_FREEITEM1            = h.HSP_FREEITEM1" _
        & ",HSP_FREEITEM2            = h.HSP_FREEITEM2" _
        & ",HSP_FREEITEM3            = h.HSP_FREEITEM3" _
        & ",HSP_FREEITEM4            = h.HSP_FREEITEM4" _
        & ",HSP_FREEITEM5            = h.HSP_FREEITEM5" _
        & ",HSP_FREEITEM6            = h.HSP_FREEITEM6" _
        & ",HSP_FORM_CD              = h.HSP_FORM_CD" _
        & ",HOLD_DEPT_CHK            = h.HOLD_DEPT_CHK" _
        & ",DISEASE_READMISSION_FLG  = h.DISEASE_READMISSION_FLG" _
        & ",STATURE                  = h.STATURE" _
        & ",WEIGHT                   = h.WEIGHT" _
        & ",TIME_OUT_FLG			 = h.TIME_OUT_FLG" _
        & ",LASTUPD_DT               = @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_HEADING as w " _
        & " LEFT JOIN QUAVOTEC_BASICINFO AS b " _
        & " ON w.PATIENT_NO      = b.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_DEATH     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO " _
        & " LEFT JOIN LORRIRIA_HSP       AS h " _
        & " ON w.PATIENT_NO      = h.PATIENT_NO" _
        & "                               AND w.HSP_HISTORY_NO  = h.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM = @HOST_NM"

#End Region
    '---------------------------------------------------------------------------------------------------------

#End Region

#Region "2.傷病名"

#Region "2-1-1-1.INSERT"
    ''' <summary>
    ''' [I04_Ins_Disease]INSERT
    ''' </summary>
    Public Const sqlIns_Disease As String _
        = "INSERT INTO MTW_DPC_HSP_PRINT_DISEASE" _
        & " ( HOST_NM" _
        & ",PATIENT_NO" _
        & ",HSP_HISTORY_NO" _
        & ",LASTUPDUSER_CD" _
        & ",LASTUPD_DT)" _
        & "SELECT HOST_NM" _
        & ",PATIENT_NO" _
        & ",HSP_HISTORY_NO" _
        & ",LASTUPDUSER_CD" _
        & ",@LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_HEADING" _
        & " WHERE HOST_NM = @HOST_NM"
#End Region
    '---------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' [I04_Upd_Disease]UPDATE
    ''' </summary>
    ''' <remarks>
    ''' 主病名==>ICD10_CD1       DISEASE1
    ''' </remarks>
    Public Const sqlUpd_Disease1 As String _
        = "UPDATE MTW_DPC_HSP_PRINT_DISEASE" _
        & " SET ICD10_CD1  = s1.ICD10_CD" _
        & ",DISEASE1   = s1.DISEASE" _
        & ",ICD10_CD2  = s2.ICD10_CD" _
        & ",DISEASE2   = s2.DISEASE" _
        & ",ICD10_CD3  = s3.ICD10_CD" _
        & ",DISEASE3   = s3.DISEASE" _
        & ",ICD10_CD4  = s4.ICD10_CD" _
        & ",DISEASE4   = s4.DISEASE" _
        & ",LASTUPD_DT = @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE p " _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" _
        & " INNER JOIN LORRIRIA_CH          AS c " _
        & " ON w.PATIENT_NO      = c.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON c.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND c.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & "                                 AND c.CH_NO           = d.CH_NO" _
        & " INNER JOIN MTM_DISEASE_DIV AS m " _
        & " ON d.DISEASE_DIV     = m.DISEASE_DIV_CD" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  c.MAIN_DPM_FLG           = @FLG_ON " _
        & " AND  m.FIXED_CD               = @FIXED_CD" _
        & ") AS s1" _
        & " ON p.PATIENT_NO         = s1.PATIENT_NO" _
        & "       AND p.HSP_HISTORY_NO     = s1.HSP_HISTORY_NO" _
        & "       AND 1                    = s1.ROW_NO" _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.HSP_CHANCE_DISEASE_FLG = @FLG_ON" _
        & ") AS s2" _
        & " ON p.PATIENT_NO         = s2.PATIENT_NO" _
        & "       AND p.HSP_HISTORY_NO     = s2.HSP_HISTORY_NO" _
        & "       AND 1                    = s2.ROW_NO" _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.DISEASE_MED_RES_FLG1   = @FLG_ON" _
        & ") AS s3" _
        & " ON p.PATIENT_NO         = s3.PATIENT_NO" _
        & "       AND p.HSP_HISTORY_NO     = s3.HSP_HISTORY_NO" _
        & "       AND 1                    = s3.ROW_NO" _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.DISEASE_MED_RES_FLG2   = @FLG_ON" _
        & ") AS s4" _
        & " ON p.PATIENT_NO         = s4.PATIENT_NO" _
        & "       AND p.HSP_HISTORY_NO     = s4.HSP_HISTORY_NO" _
        & "       AND 1                    = s4.ROW_NO" _
        & " WHERE p.HOST_NM = @HOST_NM"

    ''' <summary>
    ''' [I04_Upd_Disease]UPDATE
    ''' </summary>
    Public Const sqlUpd_Disease5 As String _
        = "UPDATE MTW_DPC_HSP_PRINT_DISEASE" _
        & " SET ICD10_CD5	= s1.ICD10_CD" _
        & ",DISEASE5	= s1.DISEASE" _
        & ",ICD10_CD6	= s2.ICD10_CD" _
        & ",DISEASE6	= s2.DISEASE" _
        & ",ICD10_CD7	= s3.ICD10_CD" _
        & ",DISEASE7	= s3.DISEASE" _
        & ",ICD10_CD8	= s4.ICD10_CD" _
        & ",DISEASE8	= s4.DISEASE" _
        & ",LASTUPD_DT	= @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS p" _
        & " INNER JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.HSP_DISEASE_FLG        = @FLG_ON" _
        & ") AS s1" _
        & "	 ON p.PATIENT_NO		= s1.PATIENT_NO" _
        & "												AND p.HSP_HISTORY_NO	= s1.HSP_HISTORY_NO" _
        & "												AND 1					= s1.ROW_NO " _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.HSP_DISEASE_FLG        = @FLG_ON" _
        & ") AS s2" _
        & "	 ON p.PATIENT_NO		= s2.PATIENT_NO" _
        & "												AND p.HSP_HISTORY_NO	= s2.HSP_HISTORY_NO" _
        & "												AND 2					= s2.ROW_NO " _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.HSP_DISEASE_FLG        = @FLG_ON" _
        & ") AS s3" _
        & "	 ON p.PATIENT_NO		= s3.PATIENT_NO" _
        & "												AND p.HSP_HISTORY_NO	= s3.HSP_HISTORY_NO" _
        & "												AND 3					= s3.ROW_NO " _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.HSP_DISEASE_FLG        = @FLG_ON" _
        & ") AS s4" _
        & "	 ON p.PATIENT_NO		= s4.PATIENT_NO" _
        & "												AND p.HSP_HISTORY_NO	= s4.HSP_HISTORY_NO" _
        & "												AND 4					= s4.ROW_NO" _
        & " WHERE p.HOST_NM = @HOST_NM"

    ''' <summary>
    ''' This is the same query as the s1 to s4 subqueries of sqlUpd_Disease5. Each stay's diseases
    ''' with HSP_DISEASE_FLG on are numbered 1, 2, and so on by CH_NO, then DISEASE_SERIAL_NO, and
    ''' ROW_NO n fills slot n+4. For example, the third such disease lands in ICD10_CD7 and
    ''' DISEASE7, and a fifth or later one has no slot. The join to the work table expects one work
    ''' row per stay and host; a duplicate would number each disease twice. In sqlUpd_Disease5, s1
    ''' is an INNER join, so a stay with no such disease is not updated and keeps the NULLs left by
    ''' the insert.
    ''' </summary>
    Private Const sqlSel_Disese5 As String _
        = "SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.HSP_DISEASE_FLG        = @FLG_ON"

    ''' <summary>
    ''' [I04_Upd_Disease]UPDATE
    ''' </summary>
    Public Const sqlUpd_Disease9 As String _
        = "UPDATE MTW_DPC_HSP_PRINT_DISEASE" _
        & " SET ICD10_CD9	= s1.ICD10_CD" _
        & ",DISEASE9	= s1.DISEASE" _
        & ",ICD10_CD10	= s2.ICD10_CD" _
        & ",DISEASE10	= s2.DISEASE" _
        & ",ICD10_CD11	= s3.ICD10_CD" _
        & ",DISEASE11	= s3.DISEASE" _
        & ",ICD10_CD12	= s4.ICD10_CD" _
        & ",DISEASE12	= s4.DISEASE" _
        & ",LASTUPD_DT	= @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS p" _
        & " INNER JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON" _
        & ") AS s1" _
        & "	 ON p.PATIENT_NO		= s1.PATIENT_NO" _
        & "												AND p.HSP_HISTORY_NO	= s1.HSP_HISTORY_NO" _
        & "												AND 1					= s1.ROW_NO " _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON" _
        & ") AS s2" _
        & "	 ON p.PATIENT_NO		= s2.PATIENT_NO" _
        & "												AND p.HSP_HISTORY_NO	= s2.HSP_HISTORY_NO" _
        & "												AND 2					= s2.ROW_NO " _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON" _
        & ") AS s3" _
        & "	 ON p.PATIENT_NO		= s3.PATIENT_NO" _
        & "												AND p.HSP_HISTORY_NO	= s3.HSP_HISTORY_NO" _
        & "												AND 3					= s3.ROW_NO " _
        & " LEFT JOIN" _
        & " (SELECT d.PATIENT_NO" _
        & ",d.HSP_HISTORY_NO" _
        & ",d.ICD10_CD" _
        & ",d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON" _
        & ") AS s4" _
        & "	 ON p.PATIENT_NO		= s4.PATIENT_NO" _
        & "												AND p.HSP_HISTORY_NO	= s4.HSP_HISTORY_NO" _
        & "												AND 4					= s4.ROW_NO" _
        & " WHERE p.HOST_NM = @HOST_NM"

    ''' <summary>
    ''' This is the same query as the subqueries of sqlUpd_Disease9, for AFTER_HSP_DISEASE_FLG.
    ''' ROW_NO n fills slot n+8, so ROW_NO 2 goes to ICD10_CD10 and DISEASE10, and only the first
    ''' four are shown. As in the slot 5 update, s1 is an INNER join, so a stay with none of these
    ''' diseases keeps NULL in slots 9 to 12.
    ''' </summary>
    Private Const sqlSel_Disese9 As String _
        = "SELECT d.PATIENT_NO,d.HSP_HISTORY_NO,d.ICD10_CD,d.DISEASE" _
        & ",ROW_NUMBER() OVER(PARTITION BY d.PATIENT_NO,d.HSP_HISTORY_NO ORDER BY d.CH_NO,d.DISEASE_SERIAL_NO) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_DISEASE AS w" _
        & " INNER JOIN LORRIRIA_DISEASE     AS d " _
        & " ON w.PATIENT_NO      = d.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = d.HSP_HISTORY_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & " AND  d.AFTER_HSP_DISEASE_FLG  = @FLG_ON"

#End Region
    '=========================================================================================================

#Region "3.手術"

#Region "3-1-1-1.INSERT"
    ''' <summary>
    ''' [I06_Ins_Ope]INSERT
    ''' </summary>
    ''' <remarks>
    ''' 手術名==>OPE_NM
    ''' 手術日==>OPE_DT
    ''' 処置コード==>ICD9CM_CD
    ''' </remarks>
    Public Const sqlIns_Ope As String _
        = "INSERT INTO MTW_DPC_HSP_PRINT_OPE" _
        & " ( HOST_NM,PATIENT_NO,HSP_HISTORY_NO,OPE_SERIAL_NO,OPE_NM,OPE_DT,ANESTHESIA_NM" _
        & ",ICD9CM_CD,OPE_COUNT,OPE_PART,SCORE_CD,AFTER_OPE_DAYS,PRE_OPE_DAYS" _
        & ",LASTUPDUSER_CD,LASTUPD_DT)" _
        & "SELECT HOST_NM,PATIENT_NO,HSP_HISTORY_NO,OPE_SERIAL_NO,OPE_NM,OPE_DT,ANESTHESIA_NM" _
        & ",ICD9CM_CD,OPE_COUNT,OPE_PART,SCORE_CD,AFTER_OPE_DAYS,PRE_OPE_DAYS" _
        & ",LASTUPDUSER_CD,@LASTUPD_DT" _
        & " FROM (SELECT w.HOST_NM,o.PATIENT_NO,o.HSP_HISTORY_NO" _
        & ",ROW_NUMBER() OVER(PARTITION BY o.PATIENT_NO,o.HSP_HISTORY_NO ORDER BY {0}o.OPE_DT,o.CH_NO,o.OPE_SERIAL_NO) AS OPE_SERIAL_NO" _
        & ",o.OPE_NM,o.OPE_DT,MTM_ANESTHESIA.ANESTHESIA_NM,o.ICD9CM_CD,MTM_OPE_CNT.OPE_COUNT,MTM_OPE_PART_CNT.OPE_PART" _
        & ",o.SCORE_CD,o.AFTER_OPE_DAYS,o.PRE_OPE_DAYS,w.LASTUPDUSER_CD " _
        & " FROM MTW_DPC_HSP_PRINT_HEADING w" _
        & " INNER JOIN LORRIRIA_OPE     AS o " _
        & " ON w.PATIENT_NO      = o.PATIENT_NO" _
        & "                             AND w.HSP_HISTORY_NO  = o.HSP_HISTORY_NO " _
        & " LEFT JOIN MTM_ANESTHESIA    ON o.ANESTHESIA_DIV1 = MTM_ANESTHESIA.ANESTHESIA_CD " _
        & " LEFT JOIN MTM_OPE_CNT       ON o.OPE_COUNT_CD    = MTM_OPE_CNT.OPE_COUNT_CD " _
        & " LEFT JOIN MTM_OPE_PART_CNT  ON o.OPE_PART_CD     = MTM_OPE_PART_CNT.OPE_PART_CD" _
        & " WHERE w.HOST_NM = @HOST_NM{1}) AS s" _
        & " WHERE OPE_SERIAL_NO < 6"
#End Region
    '---------------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' [I06_Ope_sub_A]SELECT
    ''' </summary>
    Public Const sqlAdd_Ope_Sort_A As String _
        = "o.REMARKS1,o.OPE_DIV,"
    ''' <summary>
    ''' This fills {1} of sqlIns_Ope, while sqlAdd_Ope_Sort_A fills {0}. Because it sits in the
    ''' inner WHERE, rows where REMARKS1 is null are removed before ROW_NUMBER runs. The kept rows
    ''' are therefore the first five with REMARKS1 set, in order of REMARKS1, OPE_DIV, OPE_DT,
    ''' CH_NO, OPE_SERIAL_NO. For example, take a stay with seven operations, two of them with null
    ''' REMARKS1. The other five get serials 1 to 5, and all five are written.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_A As String _
        = "  AND o.REMARKS1 Is NOT NULL"

    ''' <summary>
    ''' [I06_Ope_sub_B]SELECT
    ''' </summary>
    Public Const sqlAdd_Ope_Sort_B As String _
        = "o.REMARKS2,o.OPE_DIV,"
    ''' <summary>
    ''' Same rule for REMARKS2: rows where it is null are dropped before numbering, not after, so
    ''' the kept rows are the first five with REMARKS2 set.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_B As String _
        = "  AND o.REMARKS2 Is NOT NULL"

    ''' <summary>
    ''' [I06_Ope_sub_C]SELECT
    ''' </summary>
    Public Const sqlAdd_Ope_Sort_C As String _
        = "o.ASST_DIV1,o.OPE_DIV,"
    ''' <summary>
    ''' Same rule for ASST_DIV1: null rows take no serial, so at most five operations with ASST_DIV1
    ''' set are written per stay.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_C As String _
        = "  AND o.ASST_DIV1 Is NOT NULL"

    ''' <summary>
    ''' [I06_Ope_sub_D]SELECT
    ''' </summary>
    Public Const sqlAdd_Ope_Sort_D As String _
        = "o.ASST_DIV2,o.OPE_DIV,"
    ''' <summary>
    ''' Same rule for ASST_DIV2: null rows take no serial, so at most five operations with ASST_DIV2
    ''' set are written per stay.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_D As String _
        = "  AND o.ASST_DIV2 Is NOT NULL"

    ''' <summary>
    ''' [I06_Ope_sub_N]SELECT
    ''' </summary>
    Public Const prmOPE_DIV As String _
        = "@OPE_DIV"
    ''' <summary>
    ''' sqlAdd_Ope_Sort_N takes the value of sqlAdd_Ope_Where_Z, which is Nothing. So when it fills
    ''' {0} of sqlIns_Ope, String.Format writes nothing, and the order falls back to OPE_DT, CH_NO,
    ''' OPE_SERIAL_NO. The filter for this case comes only from sqlAdd_Ope_Where_N.
    ''' </summary>
    Public Const sqlAdd_Ope_Sort_N = sqlAdd_Ope_Where_Z
    ''' <summary>
    ''' This goes into {1} after the host filter, hence the leading AND. The command must also carry
    ''' a parameter named by prmOPE_DIV, or SQL Server rejects the statement for an undeclared
    ''' variable.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_N As String _
        = "  AND o.OPE_DIV = @OPE_DIV"

    ''' <summary>
    ''' [I06_Ope_sub_Z]SELECT
    ''' </summary>
    Public Const sqlAdd_Ope_Sort_Z As String _
        = "o.OPE_DIV,"
    ''' <summary>
    ''' Nothing fills {1} of sqlIns_Ope as an empty string. With no extra filter, every operation of
    ''' the stay competes for serials 1 to 5.
    ''' </summary>
    Public Const sqlAdd_Ope_Where_Z = Nothing

#Region "3-1-1-2.INSERT ダミー"
    ''' <summary>
    ''' [I08_Ins_Ope]INSERT…ダミー
    ''' </summary>
    Public Const sqlIns_Ope_Dummy As String _
        = "INSERT INTO MTW_DPC_HSP_PRINT_OPE" _
        & " ( HOST_NM,PATIENT_NO,HSP_HISTORY_NO,OPE_SERIAL_NO" _
        & ",LASTUPDUSER_CD,LASTUPD_DT)" _
        & "SELECT h.HOST_NM,h.PATIENT_NO,h.HSP_HISTORY_NO,@SERIAL_NO" _
        & ",h.LASTUPDUSER_CD,@LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_HEADING  AS h " _
        & " LEFT JOIN MTW_DPC_HSP_PRINT_OPE AS o" _
        & "	 ON h.HOST_NM			= o.HOST_NM" _
        & "											AND h.PATIENT_NO		= o.PATIENT_NO" _
        & "											AND h.HSP_HISTORY_NO	= o.HSP_HISTORY_NO" _
        & "                                         AND @SERIAL_NO = o.OPE_SERIAL_NO" _
        & " WHERE h.HOST_NM = @HOST_NM " _
        & "  AND o.HOST_NM IS NULL"
#End Region
    '---------------------------------------------------------------------------------------------------------

#Region "3-1-1-2.INSERT"
    ''' <summary>
    ''' [I08_Ins_Asst]INSERT…手術関連
    ''' </summary>
    Public Const sqlIns_Asst As String _
        = "INSERT INTO MTW_DPC_HSP_PRINT_ASST" _
        & " ( HOST_NM,PATIENT_NO,HSP_HISTORY_NO,ASST_SERIAL_NO" _
        & ",LASTUPDUSER_CD,LASTUPD_DT)" _
        & "SELECT HOST_NM,PATIENT_NO,HSP_HISTORY_NO,@SERIAL_NO" _
        & ",LASTUPDUSER_CD,@LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_HEADING" _
        & " WHERE HOST_NM = @HOST_NM"
#End Region
    '---------------------------------------------------------------------------------------------------------

#Region "3-1-2-1.MTM_DPC_ITM"
    ''' <summary>
    ''' [I08_Sel_Mst]SELECT
    ''' </summary>
    Public Const sqlSel_DpcMst As String _
        = "SELECT TOP 100 TABLE_CD,FIELD_NM,EXTRACT_OBJECT" _
        & ",CONTENT " _
        & " FROM MTM_EXTRACT_ITM" _
        & " WHERE L_GRP_CD = 1" _
        & "   AND M_GRP_CD<> ''" _
        & " ORDER BY M_GRP_CD"
#End Region

    ''' <summary>
    ''' [I08_Upd_Asst]UPDATE
    ''' </summary>
    Public Const prmCONTENT As String = "@CONTENT"

#Region "3-1-1-3-1.UPDATE 1-1ｹｰｽ"
    ''' <summary>
    ''' [I08_Upd_Asst]UPDATE……1-1ｹｰｽ
    ''' </summary>
    Public Const sqlUpd_Asst1_1 As String _
        = "UPDATE MTW_DPC_HSP_PRINT_ASST" _
        & " SET ITEM{0}    = @CONTENT" _
        & ",VALUE{0}   = CASE a.{1} WHEN @FLG_ON THEN @FLG_NM_ON ELSE NULL END" _
        & ",LASTUPD_DT = @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_ASST AS w" _
        & " INNER JOIN LORRIRIA_CH          AS c " _
        & " ON w.PATIENT_NO      = c.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
        & " INNER JOIN LORRIRIA_ASST1       AS a " _
        & " ON c.PATIENT_NO      = a.PATIENT_NO" _
        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
        & "                                 AND c.CH_NO           = a.CH_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & "  AND w.ASST_SERIAL_NO         = @SERIAL_NO " _
        & "  AND c.MAIN_DPM_FLG           = @FLG_ON"

    ''' <summary>
    ''' [I08_Upd_Asst]UPDATE……1-2ｹｰｽ
    ''' </summary>
    Public Const sqlUpd_Asst2_1 As String _
        = "UPDATE MTW_DPC_HSP_PRINT_ASST" _
        & " SET ITEM{0}    = @CONTENT" _
        & ",VALUE{0}   = CASE WHEN  '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, a.{1},111) ELSE CONVERT(VARCHAR,a.{1}) END" _
        & ",LASTUPD_DT = @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_ASST AS w" _
        & " INNER JOIN LORRIRIA_CH          AS c " _
        & " ON w.PATIENT_NO      = c.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
        & " INNER JOIN LORRIRIA_ASST2       AS a " _
        & " ON c.PATIENT_NO      = a.PATIENT_NO" _
        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
        & "                                 AND c.CH_NO           = a.CH_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & "  AND w.ASST_SERIAL_NO         = @SERIAL_NO " _
        & "  AND c.MAIN_DPM_FLG           = @FLG_ON"

    ''' <summary>
    ''' [I08_Upd_Asst]UPDATE……1-3ｹｰｽ
    ''' </summary>
    Public Const sqlUpd_Asst2_1_cmb As String _
        = "UPDATE MTW_DPC_HSP_PRINT_ASST" _
        & " SET ITEM{0}    = @CONTENT" _
        & ",VALUE{0}   = MTM_ASST2_CNT.CNT_NM" _
        & ",LASTUPD_DT = @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_ASST AS w" _
        & " INNER JOIN LORRIRIA_CH          AS c " _
        & " ON w.PATIENT_NO      = c.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
        & " INNER JOIN LORRIRIA_ASST2       AS a " _
        & " ON c.PATIENT_NO      = a.PATIENT_NO" _
        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
        & "                                 AND c.CH_NO           = a.CH_NO" _
        & " INNER JOIN MTM_ASST2_ITM         ON '{1}' 	          = MTM_ASST2_ITM.SPT_FIELD_NM " _
        & " LEFT JOIN MTM_ASST2_CNT         ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD" _
        & "                                 AND a.{1}                 = MTM_ASST2_CNT.CNT_CD" _
        & " WHERE w.HOST_NM                  = @HOST_NM " _
        & "  AND w.ASST_SERIAL_NO           = @SERIAL_NO " _
        & "  AND c.MAIN_DPM_FLG             = @FLG_ON"
#End Region
    '---------------------------------------------------------------------------------------------------------

#Region "3-1-1-3-2.UPDATE 3-1ｹｰｽ"
    ''' <summary>
    ''' [I08_Upd_Asst]UPDATE……3-1ｹｰｽ
    ''' </summary>
    Public Const sqlUpd_Asst1_2 As String _
        = "UPDATE MTW_DPC_HSP_PRINT_ASST" _
        & " SET ITEM{0}    = @CONTENT" _
        & ",VALUE{0}   = CASE a.{1} WHEN @FLG_ON THEN @FLG_NM_ON ELSE NULL END" _
        & ",LASTUPD_DT = @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_ASST AS w" _
        & " INNER JOIN LORRIRIA_CH          AS c " _
        & " ON w.PATIENT_NO      = c.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
        & " INNER JOIN LORRIRIA_ASST1       AS a " _
        & " ON c.PATIENT_NO      = a.PATIENT_NO" _
        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
        & "                                 AND c.CH_NO           = a.CH_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM " _
        & "  AND w.ASST_SERIAL_NO         = @SERIAL_NO " _
        & "  AND c.MAIN_DPM_FLG           = @FLG_ON"
#End Region
    '---------------------------------------------------------------------------------------------------------

#Region "3-1-1-3-3.UPDATE 3-2ｹｰｽ"
    ''' <summary>
    ''' [I08_Upd_Asst]UPDATE……3-2ｹｰｽ
    ''' </summary>
    Public Const sqlUpd_Asst2_3 As String _
        = "UPDATE MTW_DPC_HSP_PRINT_ASST" _
        & " SET ITEM{0}    = @CONTENT" _
        & ",VALUE{0}   = CASE WHEN '{1}' LIKE 'DATE%' THEN CONVERT(VARCHAR, s.VAL ,111) ELSE CONVERT(VARCHAR,s.VAL) END" _
        & ",LASTUPD_DT = @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_ASST AS p" _
        & " INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL" _
        & ",ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_HEADING AS w" _
        & " INNER JOIN LORRIRIA_CH          AS c " _
        & " ON w.PATIENT_NO      = c.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
        & " INNER JOIN LORRIRIA_ASST2       AS a " _
        & " ON c.PATIENT_NO      = a.PATIENT_NO" _
        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
        & "                                 AND c.CH_NO           = a.CH_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM) AS s" _
        & "                            ON p.PATIENT_NO      = s.PATIENT_NO" _
        & "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" _
        & " WHERE p.HOST_NM                = @HOST_NM " _
        & "  AND p.ASST_SERIAL_NO         = @SERIAL_NO " _
        & "  AND s.ROW_NO                 = 1"

    ''' <summary>
    ''' [I08_Upd_Asst]UPDATE……3-3ｹｰｽ
    ''' </summary>
    Public Const sqlUpd_Asst2_3_cmb As String _
        = "UPDATE MTW_DPC_HSP_PRINT_ASST" _
        & " SET ITEM{0}    = @CONTENT" _
        & ",VALUE{0}   = MTM_ASST2_CNT.CNT_NM" _
        & ",LASTUPD_DT = @LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_ASST AS p" _
        & " INNER JOIN (SELECT a.PATIENT_NO,a.HSP_HISTORY_NO,a.{1}  AS VAL" _
        & ",ROW_NUMBER() OVER(PARTITION BY c.PATIENT_NO,c.HSP_HISTORY_NO ORDER BY {2}) AS ROW_NO " _
        & " FROM MTW_DPC_HSP_PRINT_HEADING AS w" _
        & " INNER JOIN LORRIRIA_CH          AS c " _
        & " ON w.PATIENT_NO      = c.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = c.HSP_HISTORY_NO" _
        & " INNER JOIN LORRIRIA_ASST2       AS a " _
        & " ON c.PATIENT_NO      = a.PATIENT_NO" _
        & "                                 AND c.HSP_HISTORY_NO  = a.HSP_HISTORY_NO" _
        & "                                 AND c.CH_NO           = a.CH_NO" _
        & " WHERE w.HOST_NM                = @HOST_NM) AS s" _
        & "                            ON p.PATIENT_NO      = s.PATIENT_NO" _
        & "                                 AND p.HSP_HISTORY_NO  = s.HSP_HISTORY_NO" _
        & " INNER JOIN MTM_ASST2_ITM         ON '{1}' 	          = MTM_ASST2_ITM.SPT_FIELD_NM " _
        & " LEFT JOIN MTM_ASST2_CNT         ON MTM_ASST2_ITM.ITEM_CD = MTM_ASST2_CNT.ITEM_CD" _
        & "                                 AND s.VAL             = MTM_ASST2_CNT.CNT_CD" _
        & " WHERE p.HOST_NM                  = @HOST_NM " _
        & " AND  p.ASST_SERIAL_NO           = @SERIAL_NO " _
        & " AND  s.ROW_NO                   = 1"
#End Region

    '3-1-2-6.ORDER BY
    ''' <summary>
    ''' [I14_ORDER_BY]ORDER BY 主傷病() WITH MTM_DISEASE_SORT_NO
    ''' </summary>
    Public Const sqlAdd_Asst_Sort_3 As String _
        = "c.MAIN_DPM_FLG,c.CH_NO DESC"
    ''' <summary>
    ''' [I14_ORDER_BY]ORDER BY 併発症関連疾患() WITH MTM_HSP_CHANCE_DISEASE_SORT_NO
    ''' </summary>
    Public Const sqlAdd_Asst_Sort_4 As String _
        = "c.MAIN_DPM_FLG,c.CH_NO"
    ''' <summary>
    ''' [I14_ORDER_BY]ORDER BY ": a.{1}"
    ''' </summary>
    Public Const sqlAdd_Asst_Sort_5 As String _
        = "a.{1}"
#End Region
    '=========================================================================================================

#Region "4.請求"

#Region "4-1-1-1.INSERT"
    ''' <summary>
    ''' [I12]INSERT
    ''' </summary>
    Public Const sqlIns_MED As String _
        = "INSERT INTO MTW_DPC_HSP_PRINT_MED_COST" _
        & " ( HOST_NM,PATIENT_NO,HSP_HISTORY_NO,MED_COST01,MED_COST02,MED_COST03" _
        & ",MED_COST04,MED_COST05,MED_COST06,MED_COST07,MED_COST08,MED_COST09" _
        & ",MED_COST10,MED_COST11,MED_COST12,MED_COST13,MED_COST14,MED_COST15" _
        & ",MED_COST16,MED_COST17,MED_COST18,MED_COST19,MED_COST20,MED_COST21" _
        & ",MED_COST22,MED_COST23,MED_COST24,MED_COST25,MED_COST26,MED_COST27" _
        & ",MED_COST28,MED_COST29,MED_COST30,MED_COST31,MED_COST32,MED_COST33" _
        & ",MED_COST34,MED_COST35,MED_COST36,MED_COST37,MED_COST38,MED_COST39" _
        & ",MED_COST40,MED_COST41,MED_COST42,MED_COST43,MED_COST44,MED_COST45" _
        & ",LASTUPDUSER_CD,LASTUPD_DT)" _
        & "SELECT w.HOST_NM,w.PATIENT_NO,w.HSP_HISTORY_NO" _
        & ",ISNULL(MED_COST01,0),ISNULL(MED_COST02,0),ISNULL(MED_COST03,0)" _
        & ",ISNULL(MED_COST04,0),ISNULL(MED_COST05,0),ISNULL(MED_COST06,0)" _
        & ",ISNULL(MED_COST07,0),ISNULL(MED_COST08,0),ISNULL(MED_COST09,0)" _
        & ",ISNULL(MED_COST10,0),ISNULL(MED_COST11,0),ISNULL(MED_COST12,0)" _
        & ",ISNULL(MED_COST13,0),ISNULL(MED_COST14,0),ISNULL(MED_COST15,0)" _
        & ",ISNULL(MED_COST16,0),ISNULL(MED_COST17,0),ISNULL(MED_COST18,0)" _
        & ",ISNULL(MED_COST19,0),ISNULL(MED_COST20,0),ISNULL(MED_COST21,0)" _
        & ",ISNULL(MED_COST22,0),ISNULL(MED_COST23,0),ISNULL(MED_COST24,0)" _
        & ",ISNULL(MED_COST25,0),ISNULL(MED_COST26,0),ISNULL(MED_COST27,0)" _
        & ",ISNULL(MED_COST28,0),ISNULL(MED_COST29,0),ISNULL(MED_COST30,0)" _
        & ",ISNULL(MED_COST31,0),ISNULL(MED_COST32,0),ISNULL(MED_COST33,0)" _
        & ",ISNULL(MED_COST34,0),ISNULL(MED_COST35,0),ISNULL(MED_COST36,0)" _
        & ",ISNULL(MED_COST37,0),ISNULL(MED_COST38,0),ISNULL(MED_COST39,0)" _
        & ",ISNULL(MED_COST40,0),ISNULL(MED_COST41,0),ISNULL(MED_COST42,0)" _
        & ",ISNULL(MED_COST43,0),ISNULL(MED_COST44,0),ISNULL(MED_COST45,0)" _
        & ",w.LASTUPDUSER_CD,@LASTUPD_DT " _
        & " FROM MTW_DPC_HSP_PRINT_HEADING w " _
        & " LEFT JOIN LORRIRIA_MED_COST    AS m " _
        & " ON w.PATIENT_NO      = m.PATIENT_NO" _
        & "                                 AND w.HSP_HISTORY_NO  = m.HSP_HISTORY_NO" _
        & "                                 AND 0                 = m.CH_NO" _
        & " WHERE w.HOST_NM = @HOST_NM"
#End Region
    '---------------------------------------------------------------------------------------------------------

#End Region
    '=========================================================================================================

    '=====================================================================================================

    Public Sub New()
    End Sub
    ''' <summary>
    ''' One row of sqlSel_DpcMst, with fields named after its columns. That query returns at most
    ''' 100 master items with L_GRP_CD 1 and a non-blank M_GRP_CD, in M_GRP_CD order.
    ''' </summary>
    Public NotInheritable Class datDpcMst
        ''' <summary>
        ''' Holds the TABLE_CD column of one sqlSel_DpcMst row. It starts as Nothing until a value
        ''' is assigned.
        ''' </summary>
        Public TABLE_CD As String = Nothing
        ''' <summary>
        ''' Holds the FIELD_NM column of the same row. It starts as Nothing, so a row that was never
        ''' read keeps Nothing here, not an empty string.
        ''' </summary>
        Public FIELD_NM As String = Nothing
        ''' <summary>
        ''' Nothing assigned to an Integer is 0, so an EXTRACT_OBJECT that was never set reads as 0,
        ''' not as missing.
        ''' </summary>
        Public EXTRACT_OBJECT As Integer = Nothing
        ''' <summary>
        ''' Holds the CONTENT column of the row. It stays Nothing until assigned, the same as the
        ''' other String fields of this class.
        ''' </summary>
        Public CONTENT As String = Nothing
    End Class
End Class
