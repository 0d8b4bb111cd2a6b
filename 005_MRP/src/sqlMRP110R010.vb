''' <summary>
''' [MRP110R010]患者別2項目検索 検索リスト作成SQL(Insert)クラス
''' </summary>
Public NotInheritable Class sqlMRP110R010
    Inherits Object

#Region "検索処理結果削除(Delete)"
    ''' <summary>
    ''' [MRP110R010]検索処理結果削除SQL(Delete)
    ''' </summary>
    Public Const sqlDel As String = "DELETE FROM MTW_SEARCH_ASST2_LIST " & _
                                    "WHERE HOST_NM=@HOST_NM"
#End Region

#Region "患者別項目検索結果リスト引用登録(Insert)"
    ''' <summary>
    ''' [MRP110R010]患者別項目検索結果リスト引用登録SQL(Insert)
    ''' </summary>
    Public Const sqlIns As String = "INSERT INTO MTW_SEARCH_ASST2_LIST ( " & _
                                        "HOST_NM," & _
                                        "DSPORDER," & _
                                        "PATIENT_NO," & _
                                        "HSP_HISTORY_NO," & _
                                        "CH_NO," & _
                                        "LASTUPDUSER_CD," & _
                                        "LASTUPD_DT) VALUES ( " & _
                                        "@HOST_NM," & _
                                        "@DSPORDER," & _
                                        "@PATIENT_NO," & _
                                        "@HSP_HISTORY_NO," & _
                                        "@CH_NO," & _
                                        "@LASTUPDUSER_CD," & _
                                        "@LASTUPD_DT)"
#End Region

#Region "患者別項目検索結果リスト補正登録(Update)"
    ''' <summary>
    ''' [MRP110R010]患者別項目検索結果リスト補正登録(Update)SQL
    ''' </summary>
    Public Const sqlUpd As String = "UPDATE MTW_SEARCH_ASST2_LIST SET " & _
                "PATIENT_NM          =  b.PATIENT_NM{0}," & _
                "GENDER_CD           =  b.GENDER_CD," & _
                "BIRTH_DT            =  b.BIRTH_DT," & _
                "PATIENT_AGE			= (CASE @ENV_AGE WHEN '1' THEN c.START_AGE       ELSE c.END_AGE       END)," & _
                "PATIENT_MONTH_AGE	= (CASE @ENV_AGE WHEN '1' THEN c.START_MONTH_AGE ELSE c.END_MONTH_AGE END)," & _
                "PATIENT_DAY_AGE		= (CASE @ENV_AGE WHEN '1' THEN c.START_DAY_AGE   ELSE c.END_DAY_AGE   END)," & _
                "BYOREKI_NO          =  c.BYOREKI_NO," & _
                "DEPT_CD             =  c.DEPT_CD," & _
                "WARD_CD             =  c.WARD_CD," & _
                "DOCTOR_CD           =  c.DOCTOR_CD," & _
                "START_CNL_CD        =  c.START_CNL_CD," & _
                "START_DT            =  c.START_DT," & _
                "END_CNL_CD          =  c.END_CNL_CD," & _
                "END_OUTCOME_CD      =  c.END_OUTCOME_CD," & _
                "END_DT              =  c.END_DT," & _
                "HSP_DAYS            =  c.HSP_DAYS," & _
                "PATIENT_KNM         =  b.PATIENT_KNM," & _
                "START_AGE           =  c.START_AGE," & _
                "START_MONTH_AGE     =  c.START_MONTH_AGE," & _
                "START_DAY_AGE       =  c.START_DAY_AGE," & _
                "END_AGE             =  c.END_AGE," & _
                "END_MONTH_AGE       =  c.END_MONTH_AGE," & _
                "END_DAY_AGE         =  c.END_DAY_AGE," & _
                "LASTUPDUSER_CD	    = @LASTUPDUSER_CD," & _
                "LASTUPD_DT			= @LASTUPD_DT" & _
            " FROM MTW_SEARCH_ASST2_LIST AS w" & _
            "      INNER JOIN LORRIRIA_ASST2 AS a" & _
            "                 ON w.PATIENT_NO     = a.PATIENT_NO" & _
            "                AND w.HSP_HISTORY_NO = a.HSP_HISTORY_NO" & _
            "                AND w.CH_NO          = a.CH_NO" & _
            "      LEFT JOIN QUAVOTEC_BASICINFO AS b" & _
            "                 ON w.PATIENT_NO     = b.PATIENT_NO" & _
            "      LEFT JOIN LORRIRIA_CH AS c" & _
            "                 ON w.PATIENT_NO     = c.PATIENT_NO" & _
            "                AND w.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
            "                AND w.CH_NO          = c.CH_NO" & _
            " WHERE w.HOST_NM=@HOST_NM"
    ''' <summary>
    ''' [MRP110R010]患者別項目検索結果リスト補正登録(Update)SQL
    ''' </summary>
    Public Const sqlColAsst2_Text As String = ",TEXT{0}             =  a.{1}"
    ''' <summary>
    ''' Each of these fragments starts with a comma because it is spliced into the {0} of
    ''' sqlUpd, right after b.PATIENT_NM and before GENDER_CD. {0} completes the name of the
    ''' MTW_SEARCH_ASST2_LIST column and {1} names the LORRIRIA_ASST2 field read through alias a. For
    ''' example, formatting this one with 2 and "X" gives ",NUMBER2 = a.X".
    ''' </summary>
    Public Const sqlColAsst2_Num As String = ",NUMBER{0}           =  a.{1}"
    ''' <summary>
    ''' Copies the LORRIRIA_ASST2 field into DATE{0} unchanged. Unlike sqlColAST2_3 in
    ''' sqlMRP110E010, no CONVERT with style 111 is applied, so the column receives the stored value
    ''' rather than a yyyy/mm/dd string.
    ''' </summary>
    Public Const sqlColAsst2_Dte As String = ",DATE{0}             =  a.{1}"
    ''' <summary>
    ''' Writes the raw code held in the LORRIRIA_ASST2 field and does no lookup through
    ''' MTM_ASST2_CNT, unlike sqlSel_Asst2_Join in the select class. Like every a.{1} fragment here,
    ''' it resolves only because sqlUpd inner-joins LORRIRIA_ASST2 under the alias a.
    ''' </summary>
    Public Const sqlColAsst2_Cmb As String = ",COMBO{0}            =  a.{1}"
    ''' <summary>
    ''' Unlike the COMBO form above, {1} here sits inside single quotes, so the column receives
    ''' that literal text rather than a value read from LORRIRIA_ASST2.
    ''' </summary>
    Public Const sqlColAsst2_Cmb2 As String = ",COMBO{0}            = '{1}'"

    ''' <summary>
    ''' The _N forms have only the {0} placeholder, so they take a slot number and no field name.
    ''' Formatting this one with 3 gives ",TEXT3 = Null", and any extra format argument is ignored.
    ''' They still begin with a comma, so they splice into sqlUpd's {0} the same way as the a.{1}
    ''' forms.
    ''' </summary>
    Public Const sqlColAsst2_Text_N As String = ",TEXT{0}             =  Null"
    Public Const sqlColAsst2_Num_N As String = ",NUMBER{0}           =  Null"
    ''' <summary>
    ''' Null is written unquoted, so DATE{0} becomes SQL NULL for the host's rows rather than
    ''' receiving any text.
    ''' </summary>
    Public Const sqlColAsst2_Dte_N As String = ",DATE{0}             =  Null"
    ''' <summary>
    ''' This differs from sqlColAsst2_Cmb2, where {1} is quoted: formatting Cmb2 with the word Null
    ''' would store the text 'Null', while this fragment stores an actual SQL NULL in COMBO{0}.
    ''' </summary>
    Public Const sqlColAsst2_Cmb_N As String = ",COMBO{0}            =  Null"

#End Region

End Class
