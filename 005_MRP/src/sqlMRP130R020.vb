Public NotInheritable Class sqlMRP130R020
    ''' <summary>
    ''' 疾病・診療情報分類1分類Cd引数名
    ''' </summary>
    Public Const prmINSPECT_CD As String = "@INSPECT_CD"


    ''' <summary>
    ''' 疾病診療情報分類1分類Cd設定項目
    ''' </summary>
    Public Const itmINSPECT_CD As String = "INSPECT_CD"

    ''' <summary>
    ''' 検索テーブル１(疾病診療情報分類別分類マスタ)データクリア用SQL
    ''' </summary>
    Public Const sqlDel1 As String = "DELETE FROM MTW_SEARCH_CB_CHD_DISEASE WHERE HOST_NM=@HOST_NM"

    ''' <summary>
    ''' 検索テーブル２(診療項目手術手技マスタ)データクリア用SQL
    ''' </summary>
    Public Const sqlDel2 As String = "DELETE FROM MTW_SEARCH_CB_CHD_OPE WHERE HOST_NM=@HOST_NM"

    ''' <summary>
    ''' 検索テーブル１(疾病診療情報分類別分類マスタ)登録用SQL
    ''' </summary>
    Public Const sqlInsChd_Disease As String = "" _
       & "INSERT INTO MTW_SEARCH_CB_CHD_DISEASE ( HOST_NM" _
        & ",PATIENT_NO" _
        & ",HSP_HISTORY_NO" _
        & ",CH_NO" _
        & ",DISEASE_SERIAL_NO" _
        & ",DISEASE" _
        & ",ICD10_CD" _
        & ",LASTUPDUSER_CD" _
        & ",LASTUPD_DT" _
        & ") " _
        & " SELECT DISTINCT " _
        & " @HOST_NM" _
        & ",w.PATIENT_NO" _
        & ",w.HSP_HISTORY_NO" _
        & ",w.CH_NO" _
        & ",d.DISEASE_SERIAL_NO" _
        & ",d.DISEASE" _
        & ",d.ICD10_CD" _
        & ",@LASTUPDUSER_CD" _
        & ",@LASTUPD_DT " _
        & "FROM MTW_SEARCH_CB_CHD AS w" _
        & "		INNER JOIN LORRIRIA_DISEASE d ON" _
        & "		  w.PATIENT_NO		= d.PATIENT_NO" _
        & "									  AND w.HSP_HISTORY_NO	= d.HSP_HISTORY_NO" _
        & "									  AND w.CH_NO			= d.CH_NO" _
        & "		INNER JOIN MTM_DISEASE_DIV dv " _
        & " ON d.DISEASE_DIV		= dv.DISEASE_DIV_CD" _
        & "									  AND dv.FIXED_CD		=@FIXED_CD" _
        & " WHERE w.HOST_NM=@HOST_NM"

    ''' <summary>
    ''' 検索テーブル２(診療項目手術手技マスタ)登録用SQL
    ''' </summary>
    Public Const sqlInsChd_Ope As String = "" _
       & "INSERT INTO MTW_SEARCH_CB_CHD_OPE ( HOST_NM" _
        & ",PATIENT_NO" _
        & ",HSP_HISTORY_NO" _
        & ",CH_NO" _
        & ",OPE_SERIAL_NO" _
        & ",OPE_NM" _
        & ",ICD9CM_CD" _
        & ",LASTUPDUSER_CD" _
        & ",LASTUPD_DT" _
        & ") " _
       & " SELECT DISTINCT " _
       & " @HOST_NM" _
       & ",w.PATIENT_NO" _
       & ",w.HSP_HISTORY_NO" _
       & ",w.CH_NO" _
       & ",op.OPE_SERIAL_NO" _
       & ",op.OPE_NM" _
       & ",op.ICD9CM_CD" _
       & ",@LASTUPDUSER_CD" _
       & ",@LASTUPD_DT " _
       & "FROM MTW_SEARCH_CB_CHD AS w" _
       & "		INNER JOIN LORRIRIA_OPE op ON" _
       & "	  w.PATIENT_NO		= op.PATIENT_NO" _
       & "								  AND w.HSP_HISTORY_NO	= op.HSP_HISTORY_NO" _
       & "								  AND w.CH_NO			= op.CH_NO" _
       & "		INNER JOIN MTM_OPE_DIV od " _
       & " ON op.OPE_DIV		= od.OPE_DIV_CD" _
       & "								  AND od.FIXED_CD		=@FIXED_CD" _
       & " WHERE w.HOST_NM=@HOST_NM"

End Class
