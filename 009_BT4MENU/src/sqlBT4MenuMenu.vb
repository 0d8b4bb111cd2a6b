''' <summary>
''' Collects the SQL text used by a menu launcher, together with the column names read from results
''' and the @ parameter names bound to the statements. selMenu lists functions grouped by product
''' and keeps activation data for the current host, while selMenu2 returns the same shape without
''' that check. The start status statements record, look up and clear launches per host. The
''' lend-prepare statements count and then delete rows up to a slip code or result date, and the
''' detail delete has to run before its header delete.
''' </summary>
Public NotInheritable Class sqlBT4MenuMenu

	' SQL接合項目
	Public Const itmENABLED_FLG	As String = "ENABLED_FLG"
	Public Const itmENABLED_FLG2	As String = "ENABLED_FLG2"
	Public Const itmENABLED_FLG3	As String = "ENABLED_FLG3"
	Public Const itmENABLED_FLG4	As String = "ENABLED_FLG4"
	Public Const itmENABLED_FLG5	As String = "ENABLED_FLG5"
	Public Const itmENABLED_FLG6	As String = "ENABLED_FLG6"
	Public Const itmENABLED_FLG7	As String = "ENABLED_FLG7"
	Public Const itmENABLED_FLG8	As String = "ENABLED_FLG8"
	Public Const itmENABLED_FLG9	As String = "ENABLED_FLG9"
	Public Const itmENABLED_FLG10	As String = "ENABLED_FLG10"

	Public Const itmENABLED_FLG11	As String = "ENABLED_FLG11"
	Public Const itmENABLED_FLG12	As String = "ENABLED_FLG12"
	Public Const itmENABLED_FLG13	As String = "ENABLED_FLG13"
	Public Const itmENABLED_FLG14	As String = "ENABLED_FLG14"
	Public Const itmENABLED_FLG15	As String = "ENABLED_FLG15"
	Public Const itmENABLED_FLG16	As String = "ENABLED_FLG16"
	Public Const itmENABLED_FLG17	As String = "ENABLED_FLG17"
	Public Const itmENABLED_FLG18	As String = "ENABLED_FLG18"
	Public Const itmENABLED_FLG19	As String = "ENABLED_FLG19"
	Public Const itmENABLED_FLG20	As String = "ENABLED_FLG20"

	Public Const itmDETAIL_FLG As String = "DETAIL_FLG"

	''' <summary>
	''' Both names match columns returned by selMenu and sqlSelActivation.
	''' </summary>
	Public Const itmHASH_CD As String = "HASH_CD"
	Public Const itmPRD_NO As String = "PRD_NO"

	''' <summary>
	''' Matches the CNT alias in sqlSelLendPrepare and sqlSelLendPrepareL.
	''' </summary>
	Public Const itmCNT As String = "CNT"

	' SQLバインド変数
	Public Const prmHOST_NM As String = "@HOST_NM"
	Public Const prmSTART_DT As String = "@START_DT"
	Public Const prmFNC_CD As String = "@FNC_CD"
	Public Const prmFNC_NM As String = "@FNC_NM"
	Public Const prmPRD_NO As String = "@PRD_NO"
	Public Const prmPRD_NM As String = "@PRD_NM"
	Public Const prmUSER_CD As String = "@USER_CD"

	''' <summary>
	''' Both the count and the delete use &lt;=, so the slip code given is itself included.
	''' </summary>
	Public Const prmSLIP_CD As String = "@SLIP_CD"
	Public Const prmRESULT_DT As String = "@RESULT_DT"


	Public Const selMenu As String = "SELECT F.FNC_NO,F.FNC_CD,F.FNC_NM,F.PRD_NO,P.PRD_NM,F.DLL_CD,F.ICON_ID,A.HASH_CD,A.HOST_NM,P.REQ_ACTIVATION FROM ((XTM_FUNCTION F INNER JOIN XTM_PRODUCT P ON F.PRD_NO=P.PRD_NO) LEFT JOIN XTM_ACTIVATION A ON P.PRD_NO=A.PRD_NO AND P.REQ_ACTIVATION=1 AND A.HOST_NM=@HOST_NM) WHERE NOT(P.REQ_ACTIVATION=1 AND A.HOST_NM IS NULL) ORDER BY P.DSPORDER,P.PRD_NO,F.DSPORDER,F.FNC_NO"

	''' <summary>
	''' Keeps the same columns as selMenu so both can be read the same way, but skips the activation
	''' check and always reports REQ_ACTIVATION as 0.
	''' </summary>
	Public Const selMenu2 As String = "SELECT F.FNC_NO,F.FNC_CD,F.FNC_NM,F.PRD_NO,P.PRD_NM,F.DLL_CD,F.ICON_ID,null as HASH_CD,null as HOST_NM,0 as REQ_ACTIVATION FROM (XTM_FUNCTION F INNER JOIN XTM_PRODUCT P ON F.PRD_NO=P.PRD_NO) ORDER BY P.DSPORDER,P.PRD_NO,F.DSPORDER,F.FNC_NO"

	Public Const insStartStatus As String = "INSERT INTO QUAVOTEC_STARTSTATUS ( HOST_NM,START_DT,FNC_CD,FNC_NM,PRD_NO,PRD_NM ) VALUES ( @HOST_NM, @START_DT, @FNC_CD, @FNC_NM, @PRD_NO, @PRD_NM )"
	''' <summary>
	''' Any row returned means this host already has a start status entry for that function.
	''' </summary>
	Public Const selStartStatus As String = "SELECT HOST_NM FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM=@HOST_NM AND FNC_CD=@FNC_CD"
	''' <summary>
	''' Clears the entries for every function of the host, not a single one.
	''' </summary>
	Public Const delStartStatus As String = "DELETE FROM QUAVOTEC_STARTSTATUS WHERE HOST_NM=@HOST_NM"

	Public Const sqlSelActivation As String = " SELECT PRD_NO, HASH_CD FROM XTM_ACTIVATION WHERE HOST_NM=@HOST_NM"
	''' <summary>
	''' Returns only products whose activation count is above LIC_NUM. With LIC_NUM 3, four rows are
	''' returned and three are not.
	''' </summary>
	Public Const sqlSelChkActPrdInsCnt As String = " SELECT A.PRD_NO FROM XTM_PRODUCT AS A INNER JOIN (SELECT PRD_NO, COUNT(*) AS PRD_CNT FROM XTM_ACTIVATION GROUP BY PRD_NO) AS B ON A.PRD_NO=B.PRD_NO AND A.LIC_NUM<B.PRD_CNT"

	' 検体検査_検査中のみ
	Public Const sqlDelLendPrepare As String = "DELETE FROM LORRIRIA_LENDPREPARE WHERE SLIP_CD <= @SLIP_CD"
	''' <summary>
	''' COUNT(PATIENT_NO) skips rows whose PATIENT_NO is null.
	''' </summary>
	Public Const sqlSelLendPrepare As String = "SELECT COUNT(PATIENT_NO) AS CNT FROM LORRIRIA_LENDPREPARE WHERE SLIP_CD <= @SLIP_CD"

	' 血液検査
	Public Const sqlSelLendPrepareL As String = "SELECT COUNT(SLIP_CD) AS CNT FROM LTI_LENDPREPARE WHERE convert(nvarchar,result_dt,112) <= @RESULT_DT"
	Public Const sqlDelLendPrepareL As String = "DELETE FROM LTI_LENDPREPARE WHERE convert(nvarchar,result_dt,112) <= @RESULT_DT"
	''' <summary>
	''' This reads LTI_LENDPREPARE to choose its rows, so it must run before sqlDelLendPrepareL.
	''' </summary>
	Public Const sqlDelLendPrepareDetailL As String = "DELETE FROM LTI_LENDPREPARE_DETAIL WHERE EXISTS" & _
														" ( " & _
														" SELECT SLIP_CD FROM LTI_LENDPREPARE WHERE convert(nvarchar,result_dt,112) <= @RESULT_DT AND LTI_LENDPREPARE_DETAIL.SLIP_CD=LTI_LENDPREPARE.SLIP_CD " & _
														" ) "

End Class
