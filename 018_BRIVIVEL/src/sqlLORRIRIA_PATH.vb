''' <summary>
''' SQL text and column names for LORRIRIA_PATH. Callers bind the prm* names and read result columns by
''' the itm* names.
''' </summary>
Public Class sqlLORRIRIA_PATH

	'LORRIRIA_PATH (パス)

	'RDB項目
	'-------------------------------------------------------------------------------
	'パラメータ
	Public Const prmPATIENT_NO As String = "@PATIENT_NO"
	Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
	Public Const prmCH_NO As String = "@CH_NO"
	Public Const prmPATH_SERIAL_NO As String = "@PATH_SERIAL_NO"
	Public Const prmPATH_CD As String = "@PATH_CD"
	Public Const prmSTART_DT As String = "@START_DT"
	Public Const prmEND_DT As String = "@END_DT"
	Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"
	Public Const prmVARIANCE_DAY As String = "@VARIANCE_DAY"
	Public Const prmCHK_CD As String = "@CHK_CD"
	Public Const prmTYPE_CD As String = "@TYPE_CD"
	Public Const prmREASON1_CD As String = "@REASON1_CD"
	Public Const prmREASON2_CD As String = "@REASON2_CD"
	Public Const prmREASON3_CD As String = "@REASON3_CD"
	Public Const prmREASON4_CD As String = "@REASON4_CD"
	Public Const prmREMARKS As String = "@REMARKS"
	Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
	Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
	''' <summary>
	''' 患者オブジェクト変数(idx=0)
	''' </summary>
	Public Const itmPATIENT_NO As String = "PATIENT_NO"
	''' <summary>
	''' 入院履歴番号
	''' </summary>
	Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
	''' <summary>
	''' クール番号
	''' </summary>
	Public Const itmCH_NO As String = "CH_NO"
	''' <summary>
	''' パス連番
	''' </summary>
	Public Const itmPATH_SERIAL_NO As String = "PATH_SERIAL_NO"
	''' <summary>
	''' パスコード
	''' </summary>
	Public Const itmPATH_CD As String = "PATH_CD"
	''' <summary>
	''' 開始日
	''' </summary>
	Public Const itmSTART_DT As String = "START_DT"
	''' <summary>
	''' 終了日
	''' </summary>
	Public Const itmEND_DT As String = "END_DT"
	''' <summary>
	''' 主担当医師スタッフコード
	''' </summary>
	Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
	''' <summary>
	''' 逸脱日数
	''' </summary>
	Public Const itmVARIANCE_DAY As String = "VARIANCE_DAY"
	''' <summary>
	''' チェックコード
	''' </summary>
	Public Const itmCHK_CD As String = "CHK_CD"
	''' <summary>
	''' タイプコード
	''' </summary>
	Public Const itmTYPE_CD As String = "TYPE_CD"
	''' <summary>
	''' 理由1コード
	''' </summary>
	Public Const itmREASON1_CD As String = "REASON1_CD"
	''' <summary>
	''' 理由2コード
	''' </summary>
	Public Const itmREASON2_CD As String = "REASON2_CD"
	''' <summary>
	''' 理由3コード
	''' </summary>
	Public Const itmREASON3_CD As String = "REASON3_CD"
	''' <summary>
	''' 理由4コード
	''' </summary>
	Public Const itmREASON4_CD As String = "REASON4_CD"
	''' <summary>
	''' 補足コメント
	''' </summary>
	Public Const itmREMARKS As String = "REMARKS"
	''' <summary>
	''' ロク最終更新ユーザーコード
	''' </summary>
	Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
	''' <summary>
	''' ロク最終更新日時
	''' </summary>
	Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
	''' <summary>
	''' These name columns exist only in the result of sqlSelect_Path_Plus, which means only in the
	''' two Plus queries. Reading them from a row returned by sqlSelPath_Ch or sqlSelPath_OneRec
	''' fails because those queries never select them.
	''' </summary>
	Public Const itmPATH_NM As String = "PATH_NM"
	''' <summary>
	''' DOCTOR_NM is not a column of any joined table. It exists only because the Plus query renames
	''' C.STAFF_NM with "AS DOCTOR_NM", so this constant and that alias must change together.
	''' </summary>
	Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
	''' <summary>
	''' VARIANCE_CHK_NM and VARIANCE_TYPE_NM are selected under their own master-table names with no
	''' alias. A rename in the master table would change the result column name too.
	''' </summary>
	Public Const itmVARIANCE_CHK_NM As String = "VARIANCE_CHK_NM"
	Public Const itmVARIANCE_TYPE_NM As String = "VARIANCE_TYPE_NM"
	''' <summary>
	''' The four reason names come from the same master table joined four times. The aliases
	''' REASON1_NM to REASON4_NM are the only thing that tells the four REASON_NM columns apart in
	''' the result.
	''' </summary>
	Public Const itmREASON1_NM As String = "REASON1_NM"
	Public Const itmREASON2_NM As String = "REASON2_NM"
	Public Const itmREASON3_NM As String = "REASON3_NM"
	Public Const itmREASON4_NM As String = "REASON4_NM"

	''' <summary>
	''' The base column list has no WHERE clause. Each public select appends its own condition
	''' starting with a leading space, so any new query built on this must also begin its suffix
	''' with a space.
	''' </summary>
	Private Const sqlSelect_Path As String _
	= "SELECT PATIENT_NO," _
					& " HSP_HISTORY_NO," _
					& " CH_NO," _
					& " PATH_SERIAL_NO," _
					& " PATH_CD," _
					& " START_DT," _
					& " END_DT," _
					& " DOCTOR_CD," _
					& " VARIANCE_DAY," _
					& " CHK_CD," _
					& " TYPE_CD," _
					& " REASON1_CD," _
					& " REASON2_CD," _
					& " REASON3_CD," _
					& " REASON4_CD," _
					& " REMARKS," _
					& " LASTUPDUSER_CD," _
					& " LASTUPD_DT" _
			& " FROM LORRIRIA_PATH"

	''' <summary>
	''' Every join is a LEFT JOIN, so each path row is still returned when a code has no match in
	''' its master table; the matching name column is then null. If a master table held two rows for
	''' the same code, the path row would appear once per match.
	''' </summary>
	Private Const sqlSelect_Path_Plus As String _
	= "SELECT A.PATIENT_NO," _
					& " A.HSP_HISTORY_NO," _
					& " A.CH_NO," _
					& " A.PATH_SERIAL_NO," _
					& " A.PATH_CD," _
					& " A.START_DT," _
					& " A.END_DT," _
					& " A.DOCTOR_CD," _
					& " A.VARIANCE_DAY," _
					& " A.CHK_CD," _
					& " A.TYPE_CD," _
					& " A.REASON1_CD," _
					& " A.REASON2_CD," _
					& " A.REASON3_CD," _
					& " A.REASON4_CD," _
					& " A.REMARKS," _
					& " A.LASTUPDUSER_CD," _
					& " A.LASTUPD_DT," _
					& " B.PATH_NM," _
					& " C.STAFF_NM AS DOCTOR_NM," _
					& " D.VARIANCE_CHK_NM," _
					& " E.VARIANCE_TYPE_NM," _
					& " F.REASON_NM AS REASON1_NM," _
					& " G.REASON_NM AS REASON2_NM," _
					& " H.REASON_NM AS REASON3_NM," _
					& " I.REASON_NM AS REASON4_NM" _
		& " FROM LORRIRIA_PATH AS A" _
			& " LEFT JOIN MTM_PATH AS B ON A.PATH_CD = B.PATH_CD" _
			& " LEFT JOIN XTM_STAFF AS C ON A.DOCTOR_CD = C.STAFF_CD" _
			& " LEFT JOIN MTM_VARIANCE_CHK AS D ON A.CHK_CD = D.VARIANCE_CHK_CD" _
			& " LEFT JOIN MTM_VARIANCE_TYPE AS E ON A.TYPE_CD = E.VARIANCE_TYPE_CD" _
			& " LEFT JOIN MTM_VARIANCE_REASON AS F ON A.REASON1_CD = F.REASON_CD" _
			& " LEFT JOIN MTM_VARIANCE_REASON AS G ON A.REASON2_CD = G.REASON_CD" _
			& " LEFT JOIN MTM_VARIANCE_REASON AS H ON A.REASON3_CD = H.REASON_CD" _
			& " LEFT JOIN MTM_VARIANCE_REASON AS I ON A.REASON4_CD = I.REASON_CD"

	''' <summary>
	''' Returns every path row for one patient, hospitalization and CH_NO, sorted by PATH_SERIAL_NO.
	''' All three parameters must be bound; an empty result means that CH_NO has no paths.
	''' </summary>
	Public Const sqlSelPath_Ch As String _
		= sqlSelect_Path _
			& " WHERE PATIENT_NO = @PATIENT_NO" _
			& " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
			& " AND CH_NO = @CH_NO" _
			& " ORDER BY PATH_SERIAL_NO"

	''' <summary>
	''' Narrows sqlSelPath_Ch to a single PATH_SERIAL_NO, so four parameters must be bound. There is
	''' no ORDER BY, and a caller that expects one row should treat zero rows as not found.
	''' </summary>
	Public Const sqlSelPath_OneRec As String _
		= sqlSelect_Path _
			& " WHERE PATIENT_NO = @PATIENT_NO" _
			& " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
			& " AND CH_NO = @CH_NO" _
			& " AND PATH_SERIAL_NO = @PATH_SERIAL_NO"

	''' <summary>
	''' The filters are qualified with A. so they apply to the path table and not to a joined master
	''' table. The ORDER BY keeps the same serial-number order as sqlSelPath_Ch, so the plain and
	''' Plus lists line up row for row.
	''' </summary>
	Public Const sqlSelPath_Plus_Ch As String _
		= sqlSelect_Path_Plus _
			& " WHERE A.PATIENT_NO = @PATIENT_NO" _
			& " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
			& " AND A.CH_NO = @CH_NO" _
			& " ORDER BY PATH_SERIAL_NO"

	''' <summary>
	''' This is the Plus form of sqlSelPath_OneRec: the same four-key filter, but rows also carry
	''' the looked-up names.
	''' </summary>
	Public Const sqlSelPath_Plus_OneRec As String _
		= sqlSelect_Path_Plus _
			& " WHERE A.PATIENT_NO = @PATIENT_NO" _
			& " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
			& " AND A.CH_NO = @CH_NO" _
			& " AND A.PATH_SERIAL_NO = @PATH_SERIAL_NO"

	Public Const sqlDelPath_Patient As String _
		= "DELETE FROM LORRIRIA_PATH" _
		& " WHERE PATIENT_NO = @PATIENT_NO"

	''' <summary>
	''' Removes the paths of one hospitalization history for the patient, whatever their CH_NO.
	''' </summary>
	Public Const sqlDelPath_Hsp As String _
		= "DELETE FROM LORRIRIA_PATH" _
		& " WHERE PATIENT_NO = @PATIENT_NO" _
		& " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

	''' <summary>
	''' Removes all paths under one CH_NO. This is the same scope that sqlSelPath_Ch reads, so
	''' selecting first and then deleting touches the same set of rows.
	''' </summary>
	Public Const sqlDelPath_Ch As String _
		= "DELETE FROM LORRIRIA_PATH" _
		& " WHERE PATIENT_NO = @PATIENT_NO" _
		& " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
		& " AND CH_NO = @CH_NO"

	''' <summary>
	''' Removes at most the rows matching all four key values. Each delete in this group adds one
	''' more key to the one before it.
	''' </summary>
	Public Const sqlDelPath_OneRec As String _
		= "DELETE FROM LORRIRIA_PATH" _
		& " WHERE PATIENT_NO = @PATIENT_NO" _
		& " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
		& " AND CH_NO = @CH_NO" _
		& " AND PATH_SERIAL_NO = @PATH_SERIAL_NO"

	''' <summary>
	''' The column list and the VALUES list pair up by position, not by name. A column added to one
	''' list must be added at the same position in the other, and all eighteen parameters must be
	''' bound.
	''' </summary>
	Public Const sqlInsPath_OneRec As String _
		= "INSERT INTO LORRIRIA_PATH" _
		& " ( PATIENT_NO," _
		& " HSP_HISTORY_NO," _
		& " CH_NO," _
		& " PATH_SERIAL_NO," _
		& " PATH_CD," _
		& " START_DT," _
		& " END_DT," _
		& " DOCTOR_CD," _
		& " VARIANCE_DAY," _
		& " CHK_CD," _
		& " TYPE_CD," _
		& " REASON1_CD," _
		& " REASON2_CD," _
		& " REASON3_CD," _
		& " REASON4_CD," _
		& " REMARKS," _
		& " LASTUPDUSER_CD," _
		& " LASTUPD_DT)" _
		& " VALUES" _
		& " (@PATIENT_NO," _
		& "@HSP_HISTORY_NO," _
		& "@CH_NO," _
		& "@PATH_SERIAL_NO," _
		& "@PATH_CD," _
		& "@START_DT," _
		& "@END_DT," _
		& "@DOCTOR_CD," _
		& "@VARIANCE_DAY," _
		& "@CHK_CD," _
		& "@TYPE_CD," _
		& "@REASON1_CD," _
		& "@REASON2_CD," _
		& "@REASON3_CD," _
		& "@REASON4_CD," _
		& "@REMARKS," _
		& "@LASTUPDUSER_CD," _
		& "@LASTUPD_DT)"

End Class

'**********************************************************************************
'	処理名　：オブジェクト定義
'**********************************************************************************
''' <summary>
''' オブジェクト定義
''' </summary>
Public NotInheritable Class datLORRIRIA_TEST_OneRec

	''' <summary>
	''' 患者オブジェクト変数(idx=0)
	''' </summary>
	Public PATIENT_NO As String = Nothing

	''' <summary>
	''' 入院履歴番号
	''' </summary>
	Public HSP_HISTORY_NO As Integer = Nothing

	''' <summary>
	''' クール番号
	''' </summary>
	Public CH_NO As Integer = Nothing

	''' <summary>
	''' テスト連番
	''' </summary>
	Public TEST_SERIAL_NO As Integer = Nothing

	''' <summary>
	''' テスト区分
	''' </summary>
	Public TEST_DIV As String = Nothing

	''' <summary>
	''' テスト名称
	''' </summary>
	Public TEST_NM As String = Nothing

	''' <summary>
	''' テスト実施日
	''' </summary>
	Public TEST_DT As Date = Nothing

	''' <summary>
	''' 不定愁訴区分
	''' </summary>
	Public ASST_DIV As String = Nothing

	''' <summary>
	''' 備考1
	''' </summary>
	Public REMARKS1 As String = Nothing

	''' <summary>
	''' 備考2(数値)
	''' </summary>
	Public REMARKS2 As Double? = Nothing

	''' <summary>
	''' ICD9CMコード
	''' </summary>
	Public ICD9CM_CD As String = Nothing

	''' <summary>
	''' ICD9CMグループコード
	''' </summary>
	Public L_GRP_CD As String = Nothing

	''' <summary>
	''' ICD9CM中分類コード
	''' </summary>
	Public M_GRP_CD As String = Nothing

	''' <summary>
	''' ICD9CM小分類コード
	''' </summary>
	Public DIGS3_GRP_CD As String = Nothing

	''' <summary>
	''' 集計区分
	''' </summary>
	Public MNG_DIV As String = Nothing

	''' <summary>
	''' 集計番号
	''' </summary>
	Public MNG_NO As Integer = Nothing

	''' <summary>
	''' スコア区分
	''' </summary>
	Public SCORE_CD As String = Nothing

	''' <summary>
	''' 検査・手術コード
	''' </summary>
	Public HSP_OPE_CD As String = Nothing

	''' <summary>
	''' UI データ取り込み済日時
	''' </summary>
	Public DATA_CAPTURE_DT As Date = Nothing

	''' <summary>
	''' 発生/新規登録日時
	''' </summary>
	Public NEW_REG_DT As Date = Nothing

	''' <summary>
	''' ロク最終更新ユーザーコード
	''' </summary>
	Public LASTUPDUSER_CD As String = Nothing

	''' <summary>
	''' ロク最終更新日時
	''' </summary>
	Public LASTUPD_DT As Date = Nothing

	''' <summary>
	''' Builds a new record with every field copied one by one. String is immutable and the other
	''' fields are value types, so changing the copy never changes the source.
	''' </summary>
	Public Function Copy() As datLORRIRIA_TEST_OneRec

		' Assigning to the function name sets the return value. Inside the With block, dotted
		' names refer to the new instance, while bare names read the fields of the instance Copy
		' was called on.
		Copy = New datLORRIRIA_TEST_OneRec

		With Copy
			.PATIENT_NO = PATIENT_NO
			' HSP_HISTORY_NO, CH_NO, TEST_SERIAL_NO and MNG_NO are Integer, so their Nothing
			' default is 0. A copied 0 cannot be told apart from a field that was never set.
			.HSP_HISTORY_NO = HSP_HISTORY_NO
			.CH_NO = CH_NO
			.TEST_SERIAL_NO = TEST_SERIAL_NO
			.TEST_DIV = TEST_DIV
			.TEST_NM = TEST_NM
			' Date fields default to Date.MinValue when left as Nothing, and that value is copied
			' as is, not as an empty date.
			.TEST_DT = TEST_DT
			.ASST_DIV = ASST_DIV
			.REMARKS1 = REMARKS1
			' REMARKS2 is Double?, so an absent value stays null in the copy instead of becoming
			' 0.
			.REMARKS2 = REMARKS2
			.ICD9CM_CD = ICD9CM_CD
			.L_GRP_CD = L_GRP_CD
			.M_GRP_CD = M_GRP_CD
			.DIGS3_GRP_CD = DIGS3_GRP_CD
			.MNG_DIV = MNG_DIV
			.MNG_NO = MNG_NO
			.SCORE_CD = SCORE_CD
			.HSP_OPE_CD = HSP_OPE_CD
			.DATA_CAPTURE_DT = DATA_CAPTURE_DT
			.NEW_REG_DT = NEW_REG_DT
			.LASTUPDUSER_CD = LASTUPDUSER_CD
			' A field added to this class must also be added here, and to OrgCopy in the Plus
			' class, or it will be silently dropped from copies.
			.LASTUPD_DT = LASTUPD_DT
		End With

	End Function

End Class

''' <summary>
''' オブジェクト定義　PLUS項目
''' </summary>
Public NotInheritable Class datLORRIRIA_TEST_PLUS_OneRec
	''' <summary>
	''' 患者オブジェクト変数(idx=0)
	''' </summary>
	Public PATIENT_NO As String = Nothing

	''' <summary>
	''' 入院履歴番号
	''' </summary>
	Public HSP_HISTORY_NO As Integer = Nothing

	''' <summary>
	''' クール番号
	''' </summary>
	Public CH_NO As Integer = Nothing

	''' <summary>
	''' 検査連番
	''' </summary>
	Public TEST_SERIAL_NO As Integer = Nothing

	''' <summary>
	''' 検査区分
	''' </summary>
	Public TEST_DIV As String = Nothing

	''' <summary>
	''' 検査名称
	''' </summary>
	Public TEST_NM As String = Nothing

	''' <summary>
	''' 検査実施日
	''' </summary>
	Public TEST_DT As Date = Nothing

	''' <summary>
	''' 不定愁訴区分
	''' </summary>
	Public ASST_DIV As String = Nothing

	''' <summary>
	''' 備考1
	''' </summary>
	Public REMARKS1 As String = Nothing

	''' <summary>
	''' 備考2(数値)
	''' </summary>
	Public REMARKS2 As Double? = Nothing

	''' <summary>
	''' ICD9CMコード
	''' </summary>
	Public ICD9CM_CD As String = Nothing

	''' <summary>
	''' ICD9CMグループコード
	''' </summary>
	Public L_GRP_CD As String = Nothing

	''' <summary>
	''' ICD9CM中分類コード
	''' </summary>
	Public M_GRP_CD As String = Nothing

	''' <summary>
	''' ICD9CM小分類コード
	''' </summary>
	Public DIGS3_GRP_CD As String = Nothing

	''' <summary>
	''' 集計区分
	''' </summary>
	Public MNG_DIV As String = Nothing

	''' <summary>
	''' 集計番号
	''' </summary>
	Public MNG_NO As Integer = Nothing

	''' <summary>
	''' スコア区分
	''' </summary>
	Public SCORE_CD As String = Nothing

	''' <summary>
	''' 検査・手術コード
	''' </summary>
	Public HSP_OPE_CD As String = Nothing

	''' <summary>
	''' UI データ取り込み済日時
	''' </summary>
	Public DATA_CAPTURE_DT As Date = Nothing

	''' <summary>
	''' 発生/新規登録日時
	''' </summary>
	Public NEW_REG_DT As Date = Nothing

	''' <summary>
	''' ロク最終更新ユーザーコード
	''' </summary>
	Public LASTUPDUSER_CD As String = Nothing

	''' <summary>
	''' ロク最終更新日時
	''' </summary>
	Public LASTUPD_DT As Date = Nothing

	''' <summary>
	''' 検査区分名称(Plus項目)
	''' </summary>
	Public TEST_DIV_NM As String = Nothing

	''' <summary>
	''' 検査区分略称(Plus項目)
	''' </summary>
	Public TEST_DIV_RNM As String = Nothing

	''' <summary>
	''' 検査区分固定コード(Plus項目)
	''' </summary>
	Public TEST_DIV_FIXED_CD As String = Nothing

	''' <summary>
	''' 検査区分表示順(Plus項目)
	''' </summary>
	Public TEST_DIV_DSPORDER As Integer? = Nothing

	''' <summary>
	''' Copies all twenty-two base fields plus the four Plus fields. As in the base class, the
	''' result shares no mutable state with the source.
	''' </summary>
	Public Function Copy() As datLORRIRIA_TEST_PLUS_OneRec

		' As in the base Copy, the function name holds the new instance, and bare names inside the
		' With block read this instance.
		Copy = New datLORRIRIA_TEST_PLUS_OneRec

		With Copy
			.PATIENT_NO = PATIENT_NO
			.HSP_HISTORY_NO = HSP_HISTORY_NO
			.CH_NO = CH_NO
			.TEST_SERIAL_NO = TEST_SERIAL_NO
			.TEST_DIV = TEST_DIV
			.TEST_NM = TEST_NM
			.TEST_DT = TEST_DT
			.ASST_DIV = ASST_DIV
			.REMARKS1 = REMARKS1
			.REMARKS2 = REMARKS2
			.ICD9CM_CD = ICD9CM_CD
			.L_GRP_CD = L_GRP_CD
			.M_GRP_CD = M_GRP_CD
			.DIGS3_GRP_CD = DIGS3_GRP_CD
			.MNG_DIV = MNG_DIV
			.MNG_NO = MNG_NO
			.SCORE_CD = SCORE_CD
			.HSP_OPE_CD = HSP_OPE_CD
			.DATA_CAPTURE_DT = DATA_CAPTURE_DT
			.NEW_REG_DT = NEW_REG_DT
			.LASTUPDUSER_CD = LASTUPDUSER_CD
			.LASTUPD_DT = LASTUPD_DT
			' The four extra fields are copied only here; the base Copy has nothing to receive
			' them.
			.TEST_DIV_NM = TEST_DIV_NM
			.TEST_DIV_RNM = TEST_DIV_RNM
			.TEST_DIV_FIXED_CD = TEST_DIV_FIXED_CD
			' TEST_DIV_DSPORDER is Integer?, so a missing display order stays null rather than
			' turning into 0.
			.TEST_DIV_DSPORDER = TEST_DIV_DSPORDER
		End With

	End Function

	''' <summary>
	''' Returns the base record type, dropping TEST_DIV_NM, TEST_DIV_RNM, TEST_DIV_FIXED_CD and
	''' TEST_DIV_DSPORDER. The field list must stay in step with datLORRIRIA_TEST_OneRec.
	''' </summary>
	Public Function OrgCopy() As datLORRIRIA_TEST_OneRec

		' The result has the base type, so the four Plus fields are not carried over and no
		' conversion between the two classes is attempted.
		OrgCopy = New datLORRIRIA_TEST_OneRec

		' The assignments below must list the same fields, in the same sense, as the base class's
		' own Copy.
		With OrgCopy
			.PATIENT_NO = PATIENT_NO
			.HSP_HISTORY_NO = HSP_HISTORY_NO
			.CH_NO = CH_NO
			.TEST_SERIAL_NO = TEST_SERIAL_NO
			.TEST_DIV = TEST_DIV
			.TEST_NM = TEST_NM
			.TEST_DT = TEST_DT
			.ASST_DIV = ASST_DIV
			.REMARKS1 = REMARKS1
			.REMARKS2 = REMARKS2
			.ICD9CM_CD = ICD9CM_CD
			.L_GRP_CD = L_GRP_CD
			.M_GRP_CD = M_GRP_CD
			.DIGS3_GRP_CD = DIGS3_GRP_CD
			.MNG_DIV = MNG_DIV
			.MNG_NO = MNG_NO
			.SCORE_CD = SCORE_CD
			.HSP_OPE_CD = HSP_OPE_CD
			.DATA_CAPTURE_DT = DATA_CAPTURE_DT
			.NEW_REG_DT = NEW_REG_DT
			.LASTUPDUSER_CD = LASTUPDUSER_CD
			' LASTUPD_DT is copied unchanged, so the returned base record still holds the update
			' time that was read, not the current time.
			.LASTUPD_DT = LASTUPD_DT
		End With

	End Function
End Class
