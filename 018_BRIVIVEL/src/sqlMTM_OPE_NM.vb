''' <summary>
''' Keeps the SQL text and the parameter and column names used to read and add rows of MTM_OPE_NM.
''' Each prm constant is the @ placeholder of the column whose itm constant has the same suffix. The
''' statements spell those placeholders and columns out literally rather than using the constants,
''' so a rename must be made both in the constants and in every statement text. Reads come in three
''' shapes: the whole table, one row by MNG_DIV and MNG_NO, and rows sharing ICD9CM1_CD. Each shape
''' has a plain form over the table and a PLUS form that adds three group names by LEFT JOIN. The
''' remaining two statements give the highest MNG_NO of one MNG_DIV and insert one full row.
''' </summary>
Public NotInheritable Class sqlMTM_OPE_NM

#Region "Parameter"
    '@MTM_OPE_NM
    Public Const prmMNG_DIV As String = "@MNG_DIV"
    ''' <summary>
    ''' prmMNG_DIV and prmMNG_NO are the pair that both one-row selects bind in their WHERE clause,
    ''' while prmMNG_DIV alone is what sqlMTM_OPE_NM_MAX_MNG_NO binds.
    ''' </summary>
    Public Const prmMNG_NO As String = "@MNG_NO"
    Public Const prmOPE_KANJI As String = "@OPE_KANJI"
    Public Const prmOPE_KNM As String = "@OPE_KNM"
    Public Const prmSPT_STATUS_CD As String = "@SPT_STATUS_CD"
    ''' <summary>
    ''' Of the five ICD9CM code parameters, only prmICD9CM1_CD is used in a WHERE clause, in both
    ''' SAME_ICD9CM_CD selects; the insert binds all five.
    ''' </summary>
    Public Const prmICD9CM1_CD As String = "@ICD9CM1_CD"
    Public Const prmICD9CM2_CD As String = "@ICD9CM2_CD"
    Public Const prmICD9CM3_CD As String = "@ICD9CM3_CD"
    Public Const prmICD9CM4_CD As String = "@ICD9CM4_CD"
    Public Const prmICD9CM5_CD As String = "@ICD9CM5_CD"
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"
    Public Const prmSOCIETY_ENGLISH_NM As String = "@SOCIETY_ENGLISH_NM"
    Public Const prmSUBDIVISION As String = "@SUBDIVISION"
    Public Const prmMODEL_CD As String = "@MODEL_CD"
    Public Const prmREVISION_DT As String = "@REVISION_DT"
    Public Const prmAUTHORITY_CD As String = "@AUTHORITY_CD"
    Public Const prmRECEIPT_MASTER As String = "@RECEIPT_MASTER"
    Public Const prmGENDER_NM As String = "@GENDER_NM"
    Public Const prmRECEIPT_CD As String = "@RECEIPT_CD"
    Public Const prmK_CD As String = "@K_CD"
    ''' <summary>
    ''' prmNONDSP_FLG and the five DSP_GRP flags are bound only by sqlInsMTM_OPE_NM_OneRec; no
    ''' statement here filters on them, so every read returns rows whatever their flags hold.
    ''' </summary>
    Public Const prmNONDSP_FLG As String = "@NONDSP_FLG"
    Public Const prmDSP_GRP1_FLG As String = "@DSP_GRP1_FLG"
    Public Const prmDSP_GRP2_FLG As String = "@DSP_GRP2_FLG"
    Public Const prmDSP_GRP3_FLG As String = "@DSP_GRP3_FLG"
    Public Const prmDSP_GRP4_FLG As String = "@DSP_GRP4_FLG"
    Public Const prmDSP_GRP5_FLG As String = "@DSP_GRP5_FLG"
    Public Const prmHSP_OPE_CD As String = "@HSP_OPE_CD"
    ''' <summary>
    ''' The last-update user and date come only from the caller on insert, because the SQL text sets
    ''' no default for either column.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
#End Region

#Region "Item"
    '@MTM_OPE_NM
    Public Const itmMNG_DIV As String = "MNG_DIV"
    ''' <summary>
    ''' Each item name equals the column name as it comes back from the select lists; a column
    ''' selected as NM.MNG_NO is returned under the bare name MNG_NO, so the same names serve the
    ''' plain and the PLUS selects.
    ''' </summary>
    Public Const itmMNG_NO As String = "MNG_NO"
    Public Const itmOPE_KANJI As String = "OPE_KANJI"
    Public Const itmOPE_KNM As String = "OPE_KNM"
    Public Const itmSPT_STATUS_CD As String = "SPT_STATUS_CD"
    Public Const itmICD9CM1_CD As String = "ICD9CM1_CD"
    Public Const itmICD9CM2_CD As String = "ICD9CM2_CD"
    Public Const itmICD9CM3_CD As String = "ICD9CM3_CD"
    Public Const itmICD9CM4_CD As String = "ICD9CM4_CD"
    Public Const itmICD9CM5_CD As String = "ICD9CM5_CD"
    Public Const itmL_GRP_CD As String = "L_GRP_CD"
    Public Const itmM_GRP_CD As String = "M_GRP_CD"
    Public Const itmDIGS3_GRP_CD As String = "DIGS3_GRP_CD"
    Public Const itmSOCIETY_ENGLISH_NM As String = "SOCIETY_ENGLISH_NM"
    Public Const itmSUBDIVISION As String = "SUBDIVISION"
    Public Const itmMODEL_CD As String = "MODEL_CD"
    Public Const itmREVISION_DT As String = "REVISION_DT"
    Public Const itmAUTHORITY_CD As String = "AUTHORITY_CD"
    Public Const itmRECEIPT_MASTER As String = "RECEIPT_MASTER"
    Public Const itmGENDER_NM As String = "GENDER_NM"
    Public Const itmRECEIPT_CD As String = "RECEIPT_CD"
    Public Const itmK_CD As String = "K_CD"
    Public Const itmNONDSP_FLG As String = "NONDSP_FLG"
    Public Const itmDSP_GRP1_FLG As String = "DSP_GRP1_FLG"
    Public Const itmDSP_GRP2_FLG As String = "DSP_GRP2_FLG"
    Public Const itmDSP_GRP3_FLG As String = "DSP_GRP3_FLG"
    Public Const itmDSP_GRP4_FLG As String = "DSP_GRP4_FLG"
    Public Const itmDSP_GRP5_FLG As String = "DSP_GRP5_FLG"
    Public Const itmHSP_OPE_CD As String = "HSP_OPE_CD"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    '== ADD FROM 次期MTM対応
    Public Const itmL_GRP_NM As String = "L_GRP_NM"
    ''' <summary>
    ''' M_GRP_NM comes from MTM_OPE_MGRP matched on M_GRP_CD; because the join is a LEFT JOIN, it is
    ''' NULL when the row's M_GRP_CD has no match there, including when M_GRP_CD itself is NULL.
    ''' </summary>
    Public Const itmM_GRP_NM As String = "M_GRP_NM"
    ''' <summary>
    ''' OPE_3DIGS_GRP_NM is matched through DIGS3_GRP_CD against OPE_3DIGS_CD, a differently named
    ''' key in MTM_OPE_3DIG_GRP_NM, and is NULL when no row matches.
    ''' </summary>
    Public Const itmOPE_3DIGS_GRP_NM As String = "OPE_3DIGS_GRP_NM"
    '== ADD TO 次期MTM対応
#End Region

#Region "SQL文"
    '== ADD FROM 次期MTM対応
    Public Const sqlSelect_MTM_OPE_NM As String _
           = "SELECT MNG_DIV, " _
           & "MNG_NO, " _
           & "OPE_KANJI, " _
           & "OPE_KNM, " _
           & "SPT_STATUS_CD, " _
           & "ICD9CM1_CD, " _
           & "ICD9CM2_CD, " _
           & "ICD9CM3_CD, " _
           & "ICD9CM4_CD, " _
           & "ICD9CM5_CD, " _
           & "L_GRP_CD, " _
           & "M_GRP_CD, " _
           & "DIGS3_GRP_CD, " _
           & "SOCIETY_ENGLISH_NM, " _
           & "SUBDIVISION, " _
           & "MODEL_CD, " _
           & "REVISION_DT, " _
           & "AUTHORITY_CD, " _
           & "RECEIPT_MASTER, " _
           & "GENDER_NM, " _
           & "RECEIPT_CD, " _
           & "K_CD, " _
           & "NONDSP_FLG, " _
           & "DSP_GRP1_FLG, " _
           & "DSP_GRP2_FLG, " _
           & "DSP_GRP3_FLG, " _
           & "DSP_GRP4_FLG, " _
           & "DSP_GRP5_FLG, " _
           & "HSP_OPE_CD, " _
           & "LASTUPDUSER_CD, " _
           & "LASTUPD_DT " _
           & "FROM MTM_OPE_NM"

    ''' <summary>
    ''' Every MTM_OPE_NM column is prefixed with the alias NM because the joined tables also have
    ''' columns named L_GRP_CD and M_GRP_CD, which would otherwise be ambiguous. LEFT JOIN keeps
    ''' every MTM_OPE_NM row; if a group table held two rows with the same code, the matching row
    ''' would come back twice. Neither this nor the plain select has ORDER BY, so row order is left
    ''' to the database.
    ''' </summary>
    Public Const sqlSelect_MTM_OPE_NM_PLUS As String _
           = "SELECT NM.MNG_DIV, " _
           & "NM.MNG_NO, " _
           & "NM.OPE_KANJI, " _
           & "NM.OPE_KNM, " _
           & "NM.SPT_STATUS_CD, " _
           & "NM.ICD9CM1_CD, " _
           & "NM.ICD9CM2_CD, " _
           & "NM.ICD9CM3_CD, " _
           & "NM.ICD9CM4_CD, " _
           & "NM.ICD9CM5_CD, " _
           & "NM.L_GRP_CD, " _
           & "NM.M_GRP_CD, " _
           & "NM.DIGS3_GRP_CD, " _
           & "NM.SOCIETY_ENGLISH_NM, " _
           & "NM.SUBDIVISION, " _
           & "NM.MODEL_CD, " _
           & "NM.REVISION_DT, " _
           & "NM.AUTHORITY_CD, " _
           & "NM.RECEIPT_MASTER, " _
           & "NM.GENDER_NM, " _
           & "NM.RECEIPT_CD, " _
           & "NM.K_CD, " _
           & "NM.NONDSP_FLG, " _
           & "NM.DSP_GRP1_FLG, " _
           & "NM.DSP_GRP2_FLG, " _
           & "NM.DSP_GRP3_FLG, " _
           & "NM.DSP_GRP4_FLG, " _
           & "NM.DSP_GRP5_FLG, " _
           & "NM.HSP_OPE_CD, " _
           & "NM.LASTUPDUSER_CD, " _
           & "NM.LASTUPD_DT, " _
           & "L.L_GRP_NM, " _
           & "M.M_GRP_NM, " _
           & "G.OPE_3DIGS_GRP_NM " _
           & "FROM MTM_OPE_NM AS NM " _
           & "LEFT JOIN MTM_OPE_LGRP AS L " _
           & "ON NM.L_GRP_CD = L.L_GRP_CD " _
           & "LEFT JOIN MTM_OPE_MGRP AS M " _
           & "ON NM.M_GRP_CD = M.M_GRP_CD " _
           & "LEFT JOIN MTM_OPE_3DIG_GRP_NM AS G " _
           & "ON NM.DIGS3_GRP_CD = G.OPE_3DIGS_CD"

    ''' <summary>
    ''' Filters on both MNG_DIV and MNG_NO, so both placeholders must be supplied. A pair that does
    ''' not exist returns an empty result rather than an error, and nothing in the text limits the
    ''' count to one row, so uniqueness rests on the table's keys.
    ''' </summary>
    Public Const sqlMTM_OPE_NM_OneRec As String _
           = "SELECT MNG_DIV, " _
           & "MNG_NO, " _
           & "OPE_KANJI, " _
           & "OPE_KNM, " _
           & "SPT_STATUS_CD, " _
           & "ICD9CM1_CD, " _
           & "ICD9CM2_CD, " _
           & "ICD9CM3_CD, " _
           & "ICD9CM4_CD, " _
           & "ICD9CM5_CD, " _
           & "L_GRP_CD, " _
           & "M_GRP_CD, " _
           & "DIGS3_GRP_CD, " _
           & "SOCIETY_ENGLISH_NM, " _
           & "SUBDIVISION, " _
           & "MODEL_CD, " _
           & "REVISION_DT, " _
           & "AUTHORITY_CD, " _
           & "RECEIPT_MASTER, " _
           & "GENDER_NM, " _
           & "RECEIPT_CD, " _
           & "K_CD, " _
           & "NONDSP_FLG, " _
           & "DSP_GRP1_FLG, " _
           & "DSP_GRP2_FLG, " _
           & "DSP_GRP3_FLG, " _
           & "DSP_GRP4_FLG, " _
           & "DSP_GRP5_FLG, " _
           & "HSP_OPE_CD, " _
           & "LASTUPDUSER_CD, " _
           & "LASTUPD_DT " _
           & "FROM MTM_OPE_NM " _
           & "WHERE MNG_DIV = @MNG_DIV " _
           & "AND MNG_NO = @MNG_NO"

    Public Const sqlMTM_OPE_NM_SAME_ICD9CM_CD As String _
           = "SELECT MNG_DIV, " _
           & "MNG_NO, " _
           & "OPE_KANJI, " _
           & "OPE_KNM, " _
           & "SPT_STATUS_CD, " _
           & "ICD9CM1_CD, " _
           & "ICD9CM2_CD, " _
           & "ICD9CM3_CD, " _
           & "ICD9CM4_CD, " _
           & "ICD9CM5_CD, " _
           & "L_GRP_CD, " _
           & "M_GRP_CD, " _
           & "DIGS3_GRP_CD, " _
           & "SOCIETY_ENGLISH_NM, " _
           & "SUBDIVISION, " _
           & "MODEL_CD, " _
           & "REVISION_DT, " _
           & "AUTHORITY_CD, " _
           & "RECEIPT_MASTER, " _
           & "GENDER_NM, " _
           & "RECEIPT_CD, " _
           & "K_CD, " _
           & "NONDSP_FLG, " _
           & "DSP_GRP1_FLG, " _
           & "DSP_GRP2_FLG, " _
           & "DSP_GRP3_FLG, " _
           & "DSP_GRP4_FLG, " _
           & "DSP_GRP5_FLG, " _
           & "HSP_OPE_CD, " _
           & "LASTUPDUSER_CD, " _
           & "LASTUPD_DT " _
           & "FROM MTM_OPE_NM " _
           & "WHERE ICD9CM1_CD = @ICD9CM1_CD " _
           & "ORDER BY MNG_DIV, MNG_NO"

    ''' <summary>
    ''' Applies the same key filter as sqlMTM_OPE_NM_OneRec, through the NM alias, and adds the
    ''' three joined names; a group code with no match does not drop the row.
    ''' </summary>
    Public Const sqlMTM_OPE_NM_PLUS_OneRec As String _
           = "SELECT NM.MNG_DIV, " _
           & "NM.MNG_NO, " _
           & "NM.OPE_KANJI, " _
           & "NM.OPE_KNM, " _
           & "NM.SPT_STATUS_CD, " _
           & "NM.ICD9CM1_CD, " _
           & "NM.ICD9CM2_CD, " _
           & "NM.ICD9CM3_CD, " _
           & "NM.ICD9CM4_CD, " _
           & "NM.ICD9CM5_CD, " _
           & "NM.L_GRP_CD, " _
           & "NM.M_GRP_CD, " _
           & "NM.DIGS3_GRP_CD, " _
           & "NM.SOCIETY_ENGLISH_NM, " _
           & "NM.SUBDIVISION, " _
           & "NM.MODEL_CD, " _
           & "NM.REVISION_DT, " _
           & "NM.AUTHORITY_CD, " _
           & "NM.RECEIPT_MASTER, " _
           & "NM.GENDER_NM, " _
           & "NM.RECEIPT_CD, " _
           & "NM.K_CD, " _
           & "NM.NONDSP_FLG, " _
           & "NM.DSP_GRP1_FLG, " _
           & "NM.DSP_GRP2_FLG, " _
           & "NM.DSP_GRP3_FLG, " _
           & "NM.DSP_GRP4_FLG, " _
           & "NM.DSP_GRP5_FLG, " _
           & "NM.HSP_OPE_CD, " _
           & "NM.LASTUPDUSER_CD, " _
           & "NM.LASTUPD_DT, " _
           & "L.L_GRP_NM, " _
           & "M.M_GRP_NM, " _
           & "G.OPE_3DIGS_GRP_NM " _
           & "FROM MTM_OPE_NM AS NM " _
           & "LEFT JOIN MTM_OPE_LGRP AS L " _
           & "ON NM.L_GRP_CD = L.L_GRP_CD " _
           & "LEFT JOIN MTM_OPE_MGRP AS M " _
           & "ON NM.M_GRP_CD = M.M_GRP_CD " _
           & "LEFT JOIN MTM_OPE_3DIG_GRP_NM AS G " _
           & "ON NM.DIGS3_GRP_CD = G.OPE_3DIGS_CD " _
           & "WHERE NM.MNG_DIV =@MNG_DIV " _
           & "AND NM.MNG_NO =@MNG_NO"

    ''' <summary>
    ''' Uses the same ICD9CM1_CD match and MNG_DIV, MNG_NO ordering as the plain SAME_ICD9CM_CD
    ''' select, with the joined group names added to each row.
    ''' </summary>
    Public Const sqlMTM_OPE_NM_PLUS_SAME_ICD9CM_CD As String _
           = "SELECT NM.MNG_DIV, " _
           & "NM.MNG_NO, " _
           & "NM.OPE_KANJI, " _
           & "NM.OPE_KNM, " _
           & "NM.SPT_STATUS_CD, " _
           & "NM.ICD9CM1_CD, " _
           & "NM.ICD9CM2_CD, " _
           & "NM.ICD9CM3_CD, " _
           & "NM.ICD9CM4_CD, " _
           & "NM.ICD9CM5_CD, " _
           & "NM.L_GRP_CD, " _
           & "NM.M_GRP_CD, " _
           & "NM.DIGS3_GRP_CD, " _
           & "NM.SOCIETY_ENGLISH_NM, " _
           & "NM.SUBDIVISION, " _
           & "NM.MODEL_CD, " _
           & "NM.REVISION_DT, " _
           & "NM.AUTHORITY_CD, " _
           & "NM.RECEIPT_MASTER, " _
           & "NM.GENDER_NM, " _
           & "NM.RECEIPT_CD, " _
           & "NM.K_CD, " _
           & "NM.NONDSP_FLG, " _
           & "NM.DSP_GRP1_FLG, " _
           & "NM.DSP_GRP2_FLG, " _
           & "NM.DSP_GRP3_FLG, " _
           & "NM.DSP_GRP4_FLG, " _
           & "NM.DSP_GRP5_FLG, " _
           & "NM.HSP_OPE_CD, " _
           & "NM.LASTUPDUSER_CD, " _
           & "NM.LASTUPD_DT, " _
           & "L.L_GRP_NM, " _
           & "M.M_GRP_NM, " _
           & "G.OPE_3DIGS_GRP_NM " _
           & "FROM MTM_OPE_NM AS NM " _
           & "LEFT JOIN MTM_OPE_LGRP AS L " _
           & "ON NM.L_GRP_CD = L.L_GRP_CD " _
           & "LEFT JOIN MTM_OPE_MGRP AS M " _
           & "ON NM.M_GRP_CD = M.M_GRP_CD " _
           & "LEFT JOIN MTM_OPE_3DIG_GRP_NM AS G " _
           & "ON NM.DIGS3_GRP_CD = G.OPE_3DIGS_CD " _
           & "WHERE NM.ICD9CM1_CD = @ICD9CM1_CD " _
           & "ORDER BY NM.MNG_DIV, NM.MNG_NO"


    ''' <summary>
    ''' Takes the MAX of MNG_NO within one MNG_DIV and aliases it back to MNG_NO, so itmMNG_NO names
    ''' the result column; for example, numbers 1, 2 and 5 in that MNG_DIV give 5. An MNG_DIV with
    ''' no rows still returns one row, holding NULL, which the reader has to handle. If MNG_NO is a
    ''' character column, MAX compares as text, so '9' ranks above '10'.
    ''' </summary>
    Public Const sqlMTM_OPE_NM_MAX_MNG_NO As String _
           = "SELECT MAX(MNG_NO) as MNG_NO " _
           & " FROM MTM_OPE_NM " _
           & " WHERE MNG_DIV =@MNG_DIV"

    ''' <summary>
    ''' Writes one full row. The column list and the VALUES list are matched by position, 31 each,
    ''' so a column added to one list must be added at the same position in the other and given a
    ''' prm constant. A duplicate key, if the table has one on MNG_DIV and MNG_NO, makes the insert
    ''' fail rather than overwrite.
    ''' </summary>
    Public Const sqlInsMTM_OPE_NM_OneRec As String _
           = "INSERT INTO MTM_OPE_NM( " _
           & "MNG_DIV, " _
           & "MNG_NO, " _
           & "OPE_KANJI, " _
           & "OPE_KNM, " _
           & "SPT_STATUS_CD, " _
           & "ICD9CM1_CD, " _
           & "ICD9CM2_CD, " _
           & "ICD9CM3_CD, " _
           & "ICD9CM4_CD, " _
           & "ICD9CM5_CD, " _
           & "L_GRP_CD, " _
           & "M_GRP_CD, " _
           & "DIGS3_GRP_CD, " _
           & "SOCIETY_ENGLISH_NM, " _
           & "SUBDIVISION, " _
           & "MODEL_CD, " _
           & "REVISION_DT, " _
           & "AUTHORITY_CD, " _
           & "RECEIPT_MASTER, " _
           & "GENDER_NM, " _
           & "RECEIPT_CD, " _
           & "K_CD, " _
           & "NONDSP_FLG, " _
           & "DSP_GRP1_FLG, " _
           & "DSP_GRP2_FLG, " _
           & "DSP_GRP3_FLG, " _
           & "DSP_GRP4_FLG, " _
           & "DSP_GRP5_FLG, " _
           & "HSP_OPE_CD, " _
           & "LASTUPDUSER_CD, " _
           & "LASTUPD_DT" _
           & ") VALUES (" _
           & "@MNG_DIV," _
           & "@MNG_NO," _
           & "@OPE_KANJI," _
           & "@OPE_KNM," _
           & "@SPT_STATUS_CD," _
           & "@ICD9CM1_CD," _
           & "@ICD9CM2_CD," _
           & "@ICD9CM3_CD," _
           & "@ICD9CM4_CD," _
           & "@ICD9CM5_CD," _
           & "@L_GRP_CD," _
           & "@M_GRP_CD," _
           & "@DIGS3_GRP_CD," _
           & "@SOCIETY_ENGLISH_NM," _
           & "@SUBDIVISION," _
           & "@MODEL_CD," _
           & "@REVISION_DT," _
           & "@AUTHORITY_CD," _
           & "@RECEIPT_MASTER," _
           & "@GENDER_NM," _
           & "@RECEIPT_CD," _
           & "@K_CD," _
           & "@NONDSP_FLG," _
           & "@DSP_GRP1_FLG," _
           & "@DSP_GRP2_FLG," _
           & "@DSP_GRP3_FLG," _
           & "@DSP_GRP4_FLG," _
           & "@DSP_GRP5_FLG," _
           & "@HSP_OPE_CD," _
           & "@LASTUPDUSER_CD," _
           & "@LASTUPD_DT" _
           & ")"

#End Region

End Class
