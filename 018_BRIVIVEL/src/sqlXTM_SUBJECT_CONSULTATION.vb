Public NotInheritable Class sqlXTM_SUBJECT_CONSULTATION

    ''' <summary>
    ''' Each itm constant equals a column name returned by both queries; DEPT_NM has no constant.
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"

    Public Const itmDEPT_CD As String = "DEPT_CD"

    Public Const itmFIRSTHSPVST_DT As String = "FIRSTHSPVST_DT"

    Public Const itmSECOND_LASTHSPVST_DT As String = "SECOND_LASTHSPVST_DT"

    Public Const itmFINALHSPVST_DT As String = "FINALHSPVST_DT"

    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"

    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"


    '    /* 更新パラメタ
    '    */

    Public Const prmPATIENT_NO As String = "@" & sqlXTM_SUBJECT_CONSULTATION.itmPATIENT_NO

    Public Const prmDEPT_CD As String = "@" & sqlXTM_SUBJECT_CONSULTATION.itmDEPT_CD

    Public Const prmFIRSTHSPVST_DT As String = "@" & sqlXTM_SUBJECT_CONSULTATION.itmFIRSTHSPVST_DT

    Public Const prmSECOND_LASTHSPVST_DT As String = "@" & sqlXTM_SUBJECT_CONSULTATION.itmSECOND_LASTHSPVST_DT

    Public Const prmFINALHSPVST_DT As String = "@" & sqlXTM_SUBJECT_CONSULTATION.itmFINALHSPVST_DT

    Public Const prmLASTUPDUSER_CD As String = "@" & sqlXTM_SUBJECT_CONSULTATION.itmLASTUPDUSER_CD

    Public Const prmLASTUPD_DT As String = "@" & sqlXTM_SUBJECT_CONSULTATION.itmLASTUPD_DT

    '/*
    ' * XTM_SUBJECT_CONSULTATION 照会対象科　取得　SQL
    ' */

    Public Const sqlSelSubject_Consultation As String = "SELECT " &
       " PATIENT_NO" &
       ", DEPT_CD" &
       ", (SELECT DEPT_NM FROM MTM_DEPT WHERE DEPT_CD = XTM_SUBJECT_CONSULTATION.DEPT_CD) AS DEPT_NM" &
       ", FIRSTHSPVST_DT" &
       ", SECOND_LASTHSPVST_DT" &
       ", FINALHSPVST_DT" &
       ", LASTUPDUSER_CD" &
       ", LASTUPD_DT" &
       " FROM XTM_SUBJECT_CONSULTATION" &
       " WHERE PATIENT_NO = @PATIENT_NO" &
       " ORDER BY FINALHSPVST_DT DESC, DEPT_CD ASC"

    '/*
    ' * XTM_SUBJECT_CONSULTATION 照会対象科　グリッド取得　SQL
    ' */

    Public Const sqlSelSubject_Consultation_grid As String = "SELECT" &
           " PATIENT_NO" &
           ", DEPT_CD" &
           ", FIRSTHSPVST_DT" &
           ", SECOND_LASTHSPVST_DT" &
           ", FINALHSPVST_DT" &
           ", LASTUPDUSER_CD" &
           ", LASTUPD_DT" &
           " FROM XTM_SUBJECT_CONSULTATION" &
           " WHERE PATIENT_NO = @PATIENT_NO"

End Class
