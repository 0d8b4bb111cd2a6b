''' <summary>
''' Holds, as constants, the parameter names, column names and SQL text used to read and insert rows
''' of MTM_DISEASE. The prm values are the placeholders bound in the WHERE and VALUES clauses, and
''' the itm values are the result column names that readers look fields up by. Each query comes in
''' two shapes: a plain one reading MTM_DISEASE alone, and a PLUS one that left joins eight group
''' tables to add their names. A row is found by the MNG_DIV and MNG_NO pair or by ICD10_CD. The
''' max-number query reads the highest MNG_NO within one division, and the insert takes MNG_NO as a
''' parameter, so the caller supplies the number.
''' </summary>
Public NotInheritable Class sqlMTM_DISEASE
'********************************************************************************
'定型構文クラス
'機能：疾病マスタテーブルのアクセス文字列とパラメータを保持する
'作成日：2010.11.21
'更新日：
'********************************************************************************

	''引数

	Public Const prmMNG_DIV As String = "@MNG_DIV"

	''' <summary>
	''' Each prm value is "@" followed by its column name and must match the placeholder text in the
	''' queries below exactly; renaming one here without changing the SQL leaves that placeholder
	''' unbound.
	''' </summary>
	Public Const prmMNG_NO As String = "@MNG_NO"

	Public Const prmDISEASE_NM As String = "@DISEASE_NM"

	Public Const prmDISEASE_KNM As String = "@DISEASE_KNM"

	''' <summary>
	''' Bound by the two SAME_ICD10_CD queries as well as by the insert.
	''' </summary>
	Public Const prmICD10_CD As String = "@ICD10_CD"

	Public Const prmL_GRP_CD As String = "@L_GRP_CD"

	Public Const prmM_GRP_CD As String = "@M_GRP_CD"

	Public Const prmS_GRP_CD As String = "@S_GRP_CD"

	Public Const prmGRP300_CD As String = "@GRP300_CD"

	Public Const prmA_GRP_CD As String = "@A_GRP_CD"

	Public Const prmB_GRP_CD As String = "@B_GRP_CD"

	Public Const prmC_GRP_CD As String = "@C_GRP_CD"

	Public Const prmDEATH_GRP_CD As String = "@DEATH_GRP_CD"

	Public Const prmICD10_PLURAL_GRP_CD As String = "@ICD10_PLURAL_GRP_CD"

	Public Const prmADOPTION_DIV As String = "@ADOPTION_DIV"

	Public Const prmDISEASE_EXCHANGE_CD As String = "@DISEASE_EXCHANGE_CD"

	Public Const prmICD10_ACCURACY As String = "@ICD10_ACCURACY"

	Public Const prmPLURAL_ICD_CANDIDATE As String = "@PLURAL_ICD_CANDIDATE"

	Public Const prmRECEIPT_CD As String = "@RECEIPT_CD"

	Public Const prmRECEIPT_SPT_NM As String = "@RECEIPT_SPT_NM"

	Public Const prmRECEIPT_SPT_ACCURACY As String = "@RECEIPT_SPT_ACCURACY"

	Public Const prmSINGLE_UNUSE_DIV As String = "@SINGLE_UNUSE_DIV"

	Public Const prmEXCLUDE_INSURANCE_DIV As String = "@EXCLUDE_INSURANCE_DIV"

	Public Const prmNONDSP_FLG As String = "@NONDSP_FLG"

	Public Const prmDSP_GRP1_FLG As String = "@DSP_GRP1_FLG"

	Public Const prmDSP_GRP2_FLG As String = "@DSP_GRP2_FLG"

	Public Const prmDSP_GRP3_FLG As String = "@DSP_GRP3_FLG"

	Public Const prmDSP_GRP4_FLG As String = "@DSP_GRP4_FLG"

	Public Const prmDSP_GRP5_FLG As String = "@DSP_GRP5_FLG"

	Public Const prmABBREVIATION As String = "@ABBREVIATION"

	Public Const prmHSP_DISEASE_CD As String = "@HSP_DISEASE_CD"

	Public Const prmUPDATE_DT As String = "@UPDATE_DT"

	Public Const prmCHANGE_HISTORY_NO As String = "@CHANGE_HISTORY_NO"

	Public Const prmDESTINATION_DISEASE_MNG_NO As String = "@DESTINATION_DISEASE_MNG_NO"

	''' <summary>
	''' The insert takes the last-update user and time as parameters, so nothing in this SQL fills
	''' them automatically; the caller sets both.
	''' </summary>
	Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"

	Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

	''項目

	Public Const itmMNG_DIV As String = "MNG_DIV"

	''' <summary>
	''' The itm values are bare column names, matching the SELECT lists, so a reader can fetch each
	''' field from a result by name instead of by position.
	''' </summary>
	Public Const itmMNG_NO As String = "MNG_NO"

	Public Const itmDISEASE_NM As String = "DISEASE_NM"

	Public Const itmDISEASE_KNM As String = "DISEASE_KNM"

	Public Const itmICD10_CD As String = "ICD10_CD"

	Public Const itmL_GRP_CD As String = "L_GRP_CD"

	Public Const itmM_GRP_CD As String = "M_GRP_CD"

	Public Const itmS_GRP_CD As String = "S_GRP_CD"

	Public Const itmGRP300_CD As String = "GRP300_CD"

	Public Const itmA_GRP_CD As String = "A_GRP_CD"

	Public Const itmB_GRP_CD As String = "B_GRP_CD"

	Public Const itmC_GRP_CD As String = "C_GRP_CD"

	Public Const itmDEATH_GRP_CD As String = "DEATH_GRP_CD"

	Public Const itmICD10_PLURAL_GRP_CD As String = "ICD10_PLURAL_GRP_CD"

	Public Const itmADOPTION_DIV As String = "ADOPTION_DIV"

	Public Const itmDISEASE_EXCHANGE_CD As String = "DISEASE_EXCHANGE_CD"

	Public Const itmICD10_ACCURACY As String = "ICD10_ACCURACY"

	Public Const itmPLURAL_ICD_CANDIDATE As String = "PLURAL_ICD_CANDIDATE"

	Public Const itmRECEIPT_CD As String = "RECEIPT_CD"

	Public Const itmRECEIPT_SPT_NM As String = "RECEIPT_SPT_NM"

	Public Const itmRECEIPT_SPT_ACCURACY As String = "RECEIPT_SPT_ACCURACY"

	Public Const itmSINGLE_UNUSE_DIV As String = "SINGLE_UNUSE_DIV"

	Public Const itmEXCLUDE_INSURANCE_DIV As String = "EXCLUDE_INSURANCE_DIV"

	Public Const itmNONDSP_FLG As String = "NONDSP_FLG"

	Public Const itmDSP_GRP1_FLG As String = "DSP_GRP1_FLG"

	Public Const itmDSP_GRP2_FLG As String = "DSP_GRP2_FLG"

	Public Const itmDSP_GRP3_FLG As String = "DSP_GRP3_FLG"

	Public Const itmDSP_GRP4_FLG As String = "DSP_GRP4_FLG"

	Public Const itmDSP_GRP5_FLG As String = "DSP_GRP5_FLG"

	Public Const itmABBREVIATION As String = "ABBREVIATION"

	Public Const itmHSP_DISEASE_CD As String = "HSP_DISEASE_CD"

	Public Const itmUPDATE_DT As String = "UPDATE_DT"

	Public Const itmCHANGE_HISTORY_NO As String = "CHANGE_HISTORY_NO"

	Public Const itmDESTINATION_DISEASE_MNG_NO As String = "DESTINATION_DISEASE_MNG_NO"

	Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"

	Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

	''' <summary>
	''' The eight _NM names below exist only in results of the PLUS queries, which take them from
	''' the joined group tables; a result of a plain query has no such columns.
	''' </summary>
	Public Const itmL_GRP_NM As String = "L_GRP_NM"

	Public Const itmM_GRP_NM As String = "M_GRP_NM"

	Public Const itmS_GRP_NM As String = "S_GRP_NM"

	Public Const itmGRP300_NM As String = "GRP300_NM"

	Public Const itmA_GRP_NM As String = "A_GRP_NM"

	Public Const itmB_GRP_NM As String = "B_GRP_NM"

	Public Const itmC_GRP_NM As String = "C_GRP_NM"

	Public Const itmDEATH_GRP_NM As String = "DEATH_GRP_NM"

	''SQL文字列
	''１件取得用
	''１件追加用

	Public Const sqlSelect_MTM_DISEASE As String _
			= "SELECT" _
			& " MNG_DIV" _
			& ", MNG_NO" _
			& ", DISEASE_NM" _
			& ", DISEASE_KNM" _
			& ", ICD10_CD" _
			& ", L_GRP_CD" _
			& ", M_GRP_CD" _
			& ", S_GRP_CD" _
			& ", GRP300_CD" _
			& ", A_GRP_CD" _
			& ", B_GRP_CD" _
			& ", C_GRP_CD" _
			& ", DEATH_GRP_CD" _
			& ", ICD10_PLURAL_GRP_CD" _
			& ", ADOPTION_DIV" _
			& ", DISEASE_EXCHANGE_CD" _
			& ", ICD10_ACCURACY" _
			& ", PLURAL_ICD_CANDIDATE" _
			& ", RECEIPT_CD" _
			& ", RECEIPT_SPT_NM" _
			& ", RECEIPT_SPT_ACCURACY" _
			& ", SINGLE_UNUSE_DIV" _
			& ", EXCLUDE_INSURANCE_DIV" _
			& ", NONDSP_FLG" _
			& ", DSP_GRP1_FLG" _
			& ", DSP_GRP2_FLG" _
			& ", DSP_GRP3_FLG" _
			& ", DSP_GRP4_FLG" _
			& ", DSP_GRP5_FLG" _
			& ", ABBREVIATION" _
			& ", HSP_DISEASE_CD" _
			& ", UPDATE_DT" _
			& ", CHANGE_HISTORY_NO" _
			& ", DESTINATION_DISEASE_MNG_NO" _
			& ", LASTUPDUSER_CD" _
			& ", LASTUPD_DT" _
			& " FROM MTM_DISEASE"

	''' <summary>
	''' Selects the same 36 disease columns as sqlSelect_MTM_DISEASE, each prefixed with alias D,
	''' plus eight group names, 44 columns in all. LEFT JOIN keeps every disease row even when a
	''' group code is NULL or has no match, and the name is then NULL: a disease with A_GRP_CD 'X'
	''' and no 'X' row in MTM_DISEASE_A_GRP still appears, with A_GRP_NM NULL. If a group table held
	''' two rows for one code, the disease row would appear twice. This query has no WHERE or ORDER
	''' BY, so its row order is not guaranteed, and any condition added to it must qualify shared
	''' names such as L_GRP_CD with an alias, because D and L both have that column.
	''' </summary>
	Public Const sqlSelect_MTM_DISEASE_PLUS As String _
			= "SELECT" _
			& " D.MNG_DIV" _
			& ", D.MNG_NO" _
			& ", D.DISEASE_NM" _
			& ", D.DISEASE_KNM" _
			& ", D.ICD10_CD" _
			& ", D.L_GRP_CD" _
			& ", D.M_GRP_CD" _
			& ", D.S_GRP_CD" _
			& ", D.GRP300_CD" _
			& ", D.A_GRP_CD" _
			& ", D.B_GRP_CD" _
			& ", D.C_GRP_CD" _
			& ", D.DEATH_GRP_CD" _
			& ", D.ICD10_PLURAL_GRP_CD" _
			& ", D.ADOPTION_DIV" _
			& ", D.DISEASE_EXCHANGE_CD" _
			& ", D.ICD10_ACCURACY" _
			& ", D.PLURAL_ICD_CANDIDATE" _
			& ", D.RECEIPT_CD" _
			& ", D.RECEIPT_SPT_NM" _
			& ", D.RECEIPT_SPT_ACCURACY" _
			& ", D.SINGLE_UNUSE_DIV" _
			& ", D.EXCLUDE_INSURANCE_DIV" _
			& ", D.NONDSP_FLG" _
			& ", D.DSP_GRP1_FLG" _
			& ", D.DSP_GRP2_FLG" _
			& ", D.DSP_GRP3_FLG" _
			& ", D.DSP_GRP4_FLG" _
			& ", D.DSP_GRP5_FLG" _
			& ", D.ABBREVIATION" _
			& ", D.HSP_DISEASE_CD" _
			& ", D.UPDATE_DT" _
			& ", D.CHANGE_HISTORY_NO" _
			& ", D.DESTINATION_DISEASE_MNG_NO" _
			& ", D.LASTUPDUSER_CD" _
			& ", D.LASTUPD_DT" _
			& ", L.L_GRP_NM" _
			& ", M.M_GRP_NM" _
			& ", S.S_GRP_NM" _
			& ", G.GRP300_NM" _
			& ", A.A_GRP_NM" _
			& ", B.B_GRP_NM" _
			& ", C.C_GRP_NM" _
			& ", DE.DEATH_GRP_NM" _
			& " FROM MTM_DISEASE AS D" _
			& " LEFT JOIN MTM_DISEASE_L_GRP AS L" _
			& " ON D.L_GRP_CD = L.L_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_M_GRP AS M" _
			& " ON D.M_GRP_CD = M.M_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_S_GRP AS S" _
			& " ON D.S_GRP_CD = S.S_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_300GRP AS G" _
			& " ON D.GRP300_CD = G.GRP300_CD" _
			& " LEFT JOIN MTM_DISEASE_A_GRP AS A" _
			& " ON D.A_GRP_CD = A.A_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_B_GRP AS B" _
			& " ON D.B_GRP_CD = B.B_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_C_GRP AS C" _
			& " ON D.C_GRP_CD = C.C_GRP_CD" _
			& " LEFT JOIN MTM_DEATH_GRP AS DE" _
			& " ON D.DEATH_GRP_CD = DE.DEATH_GRP_CD"

	Public Const sqlMTM_DISEASE_OneRec As String _
			= "SELECT" _
			& " MNG_DIV" _
			& ", MNG_NO" _
			& ", DISEASE_NM" _
			& ", DISEASE_KNM" _
			& ", ICD10_CD" _
			& ", L_GRP_CD" _
			& ", M_GRP_CD" _
			& ", S_GRP_CD" _
			& ", GRP300_CD" _
			& ", A_GRP_CD" _
			& ", B_GRP_CD" _
			& ", C_GRP_CD" _
			& ", DEATH_GRP_CD" _
			& ", ICD10_PLURAL_GRP_CD" _
			& ", ADOPTION_DIV" _
			& ", DISEASE_EXCHANGE_CD" _
			& ", ICD10_ACCURACY" _
			& ", PLURAL_ICD_CANDIDATE" _
			& ", RECEIPT_CD" _
			& ", RECEIPT_SPT_NM" _
			& ", RECEIPT_SPT_ACCURACY" _
			& ", SINGLE_UNUSE_DIV" _
			& ", EXCLUDE_INSURANCE_DIV" _
			& ", NONDSP_FLG" _
			& ", DSP_GRP1_FLG" _
			& ", DSP_GRP2_FLG" _
			& ", DSP_GRP3_FLG" _
			& ", DSP_GRP4_FLG" _
			& ", DSP_GRP5_FLG" _
			& ", ABBREVIATION" _
			& ", HSP_DISEASE_CD" _
			& ", UPDATE_DT" _
			& ", CHANGE_HISTORY_NO" _
			& ", DESTINATION_DISEASE_MNG_NO" _
			& ", LASTUPDUSER_CD" _
			& ", LASTUPD_DT" _
			& " FROM MTM_DISEASE" _
			& " WHERE MNG_DIV = @MNG_DIV" _
			& " AND MNG_NO = @MNG_NO"


	''' <summary>
	''' Returns every disease sharing one ICD10_CD, ordered by MNG_DIV and then MNG_NO so the order
	''' is the same on each call. Under standard NULL comparison, equality never matches NULL, so
	''' rows whose ICD10_CD is NULL are never returned, not even when the parameter itself is NULL.
	''' </summary>
	Public Const sqlMTM_DISEASE_SAME_ICD10_CD As String _
			= "SELECT" _
			& " MNG_DIV" _
			& ", MNG_NO" _
			& ", DISEASE_NM" _
			& ", DISEASE_KNM" _
			& ", ICD10_CD" _
			& ", L_GRP_CD" _
			& ", M_GRP_CD" _
			& ", S_GRP_CD" _
			& ", GRP300_CD" _
			& ", A_GRP_CD" _
			& ", B_GRP_CD" _
			& ", C_GRP_CD" _
			& ", DEATH_GRP_CD" _
			& ", ICD10_PLURAL_GRP_CD" _
			& ", ADOPTION_DIV" _
			& ", DISEASE_EXCHANGE_CD" _
			& ", ICD10_ACCURACY" _
			& ", PLURAL_ICD_CANDIDATE" _
			& ", RECEIPT_CD" _
			& ", RECEIPT_SPT_NM" _
			& ", RECEIPT_SPT_ACCURACY" _
			& ", SINGLE_UNUSE_DIV" _
			& ", EXCLUDE_INSURANCE_DIV" _
			& ", NONDSP_FLG" _
			& ", DSP_GRP1_FLG" _
			& ", DSP_GRP2_FLG" _
			& ", DSP_GRP3_FLG" _
			& ", DSP_GRP4_FLG" _
			& ", DSP_GRP5_FLG" _
			& ", ABBREVIATION" _
			& ", HSP_DISEASE_CD" _
			& ", UPDATE_DT" _
			& ", CHANGE_HISTORY_NO" _
			& ", DESTINATION_DISEASE_MNG_NO" _
			& ", LASTUPDUSER_CD" _
			& ", LASTUPD_DT" _
			& " FROM MTM_DISEASE" _
			& " WHERE ICD10_CD = @ICD10_CD" _
			& " ORDER BY MNG_DIV, MNG_NO"


	''' <summary>
	''' Applies the key filter of sqlMTM_DISEASE_OneRec to the joined shape, with conditions on the
	''' D alias; the result carries the eight group names, which are NULL wherever a join found no
	''' match.
	''' </summary>
	Public Const sqlMTM_DISEASE_PLUS_OneRec As String _
			= "SELECT" _
			& " D.MNG_DIV" _
			& ", D.MNG_NO" _
			& ", D.DISEASE_NM" _
			& ", D.DISEASE_KNM" _
			& ", D.ICD10_CD" _
			& ", D.L_GRP_CD" _
			& ", D.M_GRP_CD" _
			& ", D.S_GRP_CD" _
			& ", D.GRP300_CD" _
			& ", D.A_GRP_CD" _
			& ", D.B_GRP_CD" _
			& ", D.C_GRP_CD" _
			& ", D.DEATH_GRP_CD" _
			& ", D.ICD10_PLURAL_GRP_CD" _
			& ", D.ADOPTION_DIV" _
			& ", D.DISEASE_EXCHANGE_CD" _
			& ", D.ICD10_ACCURACY" _
			& ", D.PLURAL_ICD_CANDIDATE" _
			& ", D.RECEIPT_CD" _
			& ", D.RECEIPT_SPT_NM" _
			& ", D.RECEIPT_SPT_ACCURACY" _
			& ", D.SINGLE_UNUSE_DIV" _
			& ", D.EXCLUDE_INSURANCE_DIV" _
			& ", D.NONDSP_FLG" _
			& ", D.DSP_GRP1_FLG" _
			& ", D.DSP_GRP2_FLG" _
			& ", D.DSP_GRP3_FLG" _
			& ", D.DSP_GRP4_FLG" _
			& ", D.DSP_GRP5_FLG" _
			& ", D.ABBREVIATION" _
			& ", D.HSP_DISEASE_CD" _
			& ", D.UPDATE_DT" _
			& ", D.CHANGE_HISTORY_NO" _
			& ", D.DESTINATION_DISEASE_MNG_NO" _
			& ", D.LASTUPDUSER_CD" _
			& ", D.LASTUPD_DT" _
			& ", L.L_GRP_NM" _
			& ", M.M_GRP_NM" _
			& ", S.S_GRP_NM" _
			& ", G.GRP300_NM" _
			& ", A.A_GRP_NM" _
			& ", B.B_GRP_NM" _
			& ", C.C_GRP_NM" _
			& ", DE.DEATH_GRP_NM" _
			& " FROM MTM_DISEASE AS D" _
			& " LEFT JOIN MTM_DISEASE_L_GRP AS L" _
			& " ON D.L_GRP_CD = L.L_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_M_GRP AS M" _
			& " ON D.M_GRP_CD = M.M_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_S_GRP AS S" _
			& " ON D.S_GRP_CD = S.S_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_300GRP AS G" _
			& " ON D.GRP300_CD = G.GRP300_CD" _
			& " LEFT JOIN MTM_DISEASE_A_GRP AS A" _
			& " ON D.A_GRP_CD = A.A_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_B_GRP AS B" _
			& " ON D.B_GRP_CD = B.B_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_C_GRP AS C" _
			& " ON D.C_GRP_CD = C.C_GRP_CD" _
			& " LEFT JOIN MTM_DEATH_GRP AS DE" _
			& " ON D.DEATH_GRP_CD = DE.DEATH_GRP_CD" _
			& " WHERE D.MNG_DIV = @MNG_DIV" _
			& " AND D.MNG_NO = @MNG_NO"


	''' <summary>
	''' Joined counterpart of sqlMTM_DISEASE_SAME_ICD10_CD, with the same filter and the same order,
	''' so both return matching disease rows in the same sequence.
	''' </summary>
	Public Const sqlMTM_DISEASE_PLUS_SAME_ICD10_CD As String _
			= "SELECT" _
			& " D.MNG_DIV" _
			& ", D.MNG_NO" _
			& ", D.DISEASE_NM" _
			& ", D.DISEASE_KNM" _
			& ", D.ICD10_CD" _
			& ", D.L_GRP_CD" _
			& ", D.M_GRP_CD" _
			& ", D.S_GRP_CD" _
			& ", D.GRP300_CD" _
			& ", D.A_GRP_CD" _
			& ", D.B_GRP_CD" _
			& ", D.C_GRP_CD" _
			& ", D.DEATH_GRP_CD" _
			& ", D.ICD10_PLURAL_GRP_CD" _
			& ", D.ADOPTION_DIV" _
			& ", D.DISEASE_EXCHANGE_CD" _
			& ", D.ICD10_ACCURACY" _
			& ", D.PLURAL_ICD_CANDIDATE" _
			& ", D.RECEIPT_CD" _
			& ", D.RECEIPT_SPT_NM" _
			& ", D.RECEIPT_SPT_ACCURACY" _
			& ", D.SINGLE_UNUSE_DIV" _
			& ", D.EXCLUDE_INSURANCE_DIV" _
			& ", D.NONDSP_FLG" _
			& ", D.DSP_GRP1_FLG" _
			& ", D.DSP_GRP2_FLG" _
			& ", D.DSP_GRP3_FLG" _
			& ", D.DSP_GRP4_FLG" _
			& ", D.DSP_GRP5_FLG" _
			& ", D.ABBREVIATION" _
			& ", D.HSP_DISEASE_CD" _
			& ", D.UPDATE_DT" _
			& ", D.CHANGE_HISTORY_NO" _
			& ", D.DESTINATION_DISEASE_MNG_NO" _
			& ", D.LASTUPDUSER_CD" _
			& ", D.LASTUPD_DT" _
			& ", L.L_GRP_NM" _
			& ", M.M_GRP_NM" _
			& ", S.S_GRP_NM" _
			& ", G.GRP300_NM" _
			& ", A.A_GRP_NM" _
			& ", B.B_GRP_NM" _
			& ", C.C_GRP_NM" _
			& ", DE.DEATH_GRP_NM" _
			& " FROM MTM_DISEASE AS D" _
			& " LEFT JOIN MTM_DISEASE_L_GRP AS L" _
			& " ON D.L_GRP_CD = L.L_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_M_GRP AS M" _
			& " ON D.M_GRP_CD = M.M_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_S_GRP AS S" _
			& " ON D.S_GRP_CD = S.S_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_300GRP AS G" _
			& " ON D.GRP300_CD = G.GRP300_CD" _
			& " LEFT JOIN MTM_DISEASE_A_GRP AS A" _
			& " ON D.A_GRP_CD = A.A_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_B_GRP AS B" _
			& " ON D.B_GRP_CD = B.B_GRP_CD" _
			& " LEFT JOIN MTM_DISEASE_C_GRP AS C" _
			& " ON D.C_GRP_CD = C.C_GRP_CD" _
			& " LEFT JOIN MTM_DEATH_GRP AS DE" _
			& " ON D.DEATH_GRP_CD = DE.DEATH_GRP_CD" _
			& " WHERE D.ICD10_CD = @ICD10_CD" _
			& " ORDER BY D.MNG_DIV, D.MNG_NO"

	''' <summary>
	''' MAX only looks at rows of the given MNG_DIV: if that division has MNG_NO values 3, 7 and 12,
	''' the result is 12. A division with no rows still yields one row, whose value is NULL, so the
	''' reader has to handle DBNull. The alias MNG_NO lets itmMNG_NO read the value.
	''' </summary>
	Public Const sqlMTM_DISEASE_MAX_MNG_NO As String _
				= "SELECT MAX(MNG_NO) as MNG_NO " _
				& " FROM MTM_DISEASE " _
				& " WHERE MNG_DIV = @MNG_DIV"

	''' <summary>
	''' Inserts one full row: the 36 column names and 36 placeholders appear in the same order, and
	''' each placeholder matches a prm constant above, so the command needs every one of those
	''' parameters bound. Adding a column means changing both lists here, adding prm and itm
	''' constants, and changing the SELECT texts if the value is to be read back.
	''' </summary>
	Public Const sqlInsMTM_DISEASE_OneRec As String _
			= "INSERT INTO MTM_DISEASE(" _
			& " MNG_DIV" _
			& ", MNG_NO" _
			& ", DISEASE_NM" _
			& ", DISEASE_KNM" _
			& ", ICD10_CD" _
			& ", L_GRP_CD" _
			& ", M_GRP_CD" _
			& ", S_GRP_CD" _
			& ", GRP300_CD" _
			& ", A_GRP_CD" _
			& ", B_GRP_CD" _
			& ", C_GRP_CD" _
			& ", DEATH_GRP_CD" _
			& ", ICD10_PLURAL_GRP_CD" _
			& ", ADOPTION_DIV" _
			& ", DISEASE_EXCHANGE_CD" _
			& ", ICD10_ACCURACY" _
			& ", PLURAL_ICD_CANDIDATE" _
			& ", RECEIPT_CD" _
			& ", RECEIPT_SPT_NM" _
			& ", RECEIPT_SPT_ACCURACY" _
			& ", SINGLE_UNUSE_DIV" _
			& ", EXCLUDE_INSURANCE_DIV" _
			& ", NONDSP_FLG" _
			& ", DSP_GRP1_FLG" _
			& ", DSP_GRP2_FLG" _
			& ", DSP_GRP3_FLG" _
			& ", DSP_GRP4_FLG" _
			& ", DSP_GRP5_FLG" _
			& ", ABBREVIATION" _
			& ", HSP_DISEASE_CD" _
			& ", UPDATE_DT" _
			& ", CHANGE_HISTORY_NO" _
			& ", DESTINATION_DISEASE_MNG_NO" _
			& ", LASTUPDUSER_CD" _
			& ", LASTUPD_DT" _
			& ") VALUES (" _
			& "@MNG_DIV" _
			& ",@MNG_NO" _
			& ",@DISEASE_NM" _
			& ",@DISEASE_KNM" _
			& ",@ICD10_CD" _
			& ",@L_GRP_CD" _
			& ",@M_GRP_CD" _
			& ",@S_GRP_CD" _
			& ",@GRP300_CD" _
			& ",@A_GRP_CD" _
			& ",@B_GRP_CD" _
			& ",@C_GRP_CD" _
			& ",@DEATH_GRP_CD" _
			& ",@ICD10_PLURAL_GRP_CD" _
			& ",@ADOPTION_DIV" _
			& ",@DISEASE_EXCHANGE_CD" _
			& ",@ICD10_ACCURACY" _
			& ",@PLURAL_ICD_CANDIDATE" _
			& ",@RECEIPT_CD" _
			& ",@RECEIPT_SPT_NM" _
			& ",@RECEIPT_SPT_ACCURACY" _
			& ",@SINGLE_UNUSE_DIV" _
			& ",@EXCLUDE_INSURANCE_DIV" _
			& ",@NONDSP_FLG" _
			& ",@DSP_GRP1_FLG" _
			& ",@DSP_GRP2_FLG" _
			& ",@DSP_GRP3_FLG" _
			& ",@DSP_GRP4_FLG" _
			& ",@DSP_GRP5_FLG" _
			& ",@ABBREVIATION" _
			& ",@HSP_DISEASE_CD" _
			& ",@UPDATE_DT" _
			& ",@CHANGE_HISTORY_NO" _
			& ",@DESTINATION_DISEASE_MNG_NO" _
			& ",@LASTUPDUSER_CD" _
			& ",@LASTUPD_DT" _
			& ")"

End Class
