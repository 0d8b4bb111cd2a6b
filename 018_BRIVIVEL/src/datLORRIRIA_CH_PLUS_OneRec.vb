''' <summary>
''' One admission-assessment row in three layers: the stored table columns, then names,
''' abbreviations and fixed codes looked up from code tables, then display text for three flags.
''' Only the stored layer reaches datLORRIRIA_CH_OneRec, through OrgCopy. The other two layers stay in
''' this record. Every field is a String, Integer, Double or Date. A field-by-field copy is
''' therefore fully independent: value types are duplicated, and .NET strings cannot be changed in
''' place.
''' </summary>
Public NotInheritable Class datLORRIRIA_CH_PLUS_OneRec     ' 患者履歴・アセスメント／アセスメントＴ（アセスメント＋ＣＨ）・１レコード
#Region "構造体変数定義"
    ' 定義は「DB_Table定義書」と同一順序で定義しなければらならい
    Public PATIENT_NO As String = Nothing                      ' 患者番号
    ''' <summary>
    ''' Together with PATIENT_NO and CH_NO this is the same three-part key that datLORRIRIA_CH_KeyRec
    ''' carries.
    ''' </summary>
    Public HSP_HISTORY_NO As Integer = 0                       ' 入院履歴番号
    ''' <summary>
    ''' CH_NO is the last of the three key parts. Like HSP_HISTORY_NO it defaults to 0, so a record
    ''' that is never filled in carries key 0 rather than Nothing.
    ''' </summary>
    Public CH_NO As Integer = 0                                ' アセスメント番号
    Public BYOREKI_NO As String = Nothing                      ' 検診票NO（病歴No)
    Public DEPT_CD As String = Nothing                         ' 診療科コード
    Public WARD_CD As String = Nothing                         ' 病棟コード
    Public DOCTOR_CD As String = Nothing                       ' 担当医師コード
    ''' <summary>
    ''' HSP_FLG, OUT_HSP_FLG and MAIN_DPM_FLG are Integers, not Booleans, so any value may be stored
    ''' in them. Their text forms live in the *_DSP fields at the end, and nothing keeps the two in
    ''' step.
    ''' </summary>
    Public HSP_FLG As Integer = 0                              ' 入院フラグ
    Public OUT_HSP_FLG As Integer = 0                          ' 外来患者フラグ
    Public MAIN_DPM_FLG As Integer = 0                         ' 主科選択
    Public ZIP_CD As String = Nothing                          ' 郵便番号
    Public AREA_CD As String = Nothing                         ' 居住地区コード
    Public ADDRESS_NM As String = Nothing                      ' 住所
    Public TELNUMBER As String = Nothing                       ' 電話番号
    Public READMISSION_FLG As Integer = 0                      ' 再入院フラグ
    Public HSP_AIM_CD As String = Nothing                      ' 入院目的コード
    Public HSP_FORM_CD As String = Nothing                     ' 入院形態コード
    Public INTRODUCED_CD As String = Nothing                   ' 紹介・受診内容コード
    Public INTRODUCED_NM As String = Nothing                   ' 紹介元医療機関名称
    Public INTRODUCED_DOCTOR_NM As String = Nothing            ' 紹介医師名
    Public INTRODUCED_REMARKS As String = Nothing              ' 紹介・受診内容備考
    Public REFERENCE_CD As String = Nothing                    ' 照会元コード
    Public REFERENCE_NM As String = Nothing                    ' 照会元医療機関名
    Public REFERENCE_DOCTOR_NM As String = Nothing             ' 照会医師
    Public REFERENCE_REMARKS As String = Nothing               ' 照会元　接触状況・備考
    Public START_CNL_CD As String = Nothing                    ' 媒介依頼者　媒介種別コード
    ''' <summary>
    ''' Unlike the other fields, the Date fields have no initializer. An unassigned one holds
    ''' DateTime.MinValue, which is also what comparing it with Nothing tests in VB, and both copy
    ''' methods pass that value on unchanged.
    ''' </summary>
    Public START_DT As Date                                     ' 入院年月日
    ''' <summary>
    ''' The admission time is a separate String, so START_DT and START_TIME can disagree, or one can
    ''' be Nothing while the other is set. Nothing here combines them.
    ''' </summary>
    Public START_TIME As String = Nothing                      ' 入院時分
    ''' <summary>
    ''' Age is kept in three separate Integers for years, months and days. Nothing in this class
    ''' derives them from START_DT, so they stay 0 unless they are loaded.
    ''' </summary>
    Public START_AGE As Integer = 0                            ' 入院時年齢
    Public START_MONTH_AGE As Integer = 0                      ' 入院時月齢
    Public START_DAY_AGE As Integer = 0                        ' 入院時日齢
    Public END_DT As Date                                       ' 退院年月日
    Public END_TIME As String = Nothing                        ' 退院時分
    Public END_AGE As Integer = 0                              ' 退院時年齢
    Public END_MONTH_AGE As Integer = 0                        ' 退院時月齢
    Public END_DAY_AGE As Integer = 0                          ' 退院時日齢
    ''' <summary>
    ''' HSP_DAYS is stored here, not computed from START_DT and END_DT. After either date is edited
    ''' on a copy, this count still holds the old value.
    ''' </summary>
    Public HSP_DAYS As Integer = 0                             ' 在院期間
    Public END_CNL_CD As String = Nothing                      ' 媒介依頼者　媒介種別コード
    Public END_OUTCOME_CD As String = Nothing                  ' 転帰コード
    ''' <summary>
    ''' STATURE and WEIGHT are Doubles that default to 0.0, so an unmeasured value and a real zero
    ''' look the same.
    ''' </summary>
    Public STATURE As Double = 0.0                             ' 身長
    Public WEIGHT As Double = 0.0                              ' 体重
    Public INSURANCE_CD1 As String = Nothing                   ' 保険コード１
    Public INSURANCE_CD2 As String = Nothing                   ' 保険コード２
    Public INSURANCE_CD3 As String = Nothing                   ' 保険コード３
    Public CURRENT_JOB_CD As String = Nothing                  ' 現職業コード
    Public FIRST_DIAGNOSIS_DT As Date                           ' 初診年月日
    Public OTHER_DEPT_CHK As String = Nothing                  ' 他科受診
    Public BLOOD_TRAN_CHK As String = Nothing                  ' 輸血
    Public OPE_CHK As String = Nothing                         ' 手術
    Public DPC_CD As String = Nothing                          ' DPCコード
    ''' <summary>
    ''' TOTAL_MED_COST is an Integer, so it holds whole amounts up to Integer.MaxValue
    ''' (2,147,483,647). A sum outside that range cannot be stored here.
    ''' </summary>
    Public TOTAL_MED_COST As Integer = 0                       ' 総医療費
    ''' <summary>
    ''' The six infection slots are separate fields, not an array, so each one needs its own line in
    ''' Copy and OrgCopy. An unused slot stays Nothing, and the slots are never compacted.
    ''' </summary>
    Public INFECTION1 As String = Nothing                      ' 感染症コード１
    Public INFECTION2 As String = Nothing                      ' 感染症コード２
    Public INFECTION3 As String = Nothing                      ' 感染症コード３
    Public INFECTION4 As String = Nothing                      ' 感染症コード４
    Public INFECTION5 As String = Nothing                      ' 感染症コード５
    Public INFECTION6 As String = Nothing                      ' 感染症コード６
    Public OTHER_INFECTION As String = Nothing                 ' その他の感染症
    ''' <summary>
    ''' The allergy slots follow the same fixed six-field pattern as the infection slots, with
    ''' OTHER_ALLERGY as a free field after them.
    ''' </summary>
    Public ALLERGY1 As String = Nothing                        ' アレルギー素因コード１
    Public ALLERGY2 As String = Nothing                        ' アレルギー素因コード２
    Public ALLERGY3 As String = Nothing                        ' アレルギー素因コード３
    Public ALLERGY4 As String = Nothing                        ' アレルギー素因コード４
    Public ALLERGY5 As String = Nothing                        ' アレルギー素因コード５
    Public ALLERGY6 As String = Nothing                        ' アレルギー素因コード６
    Public OTHER_ALLERGY As String = Nothing                   ' 薬物以外
    Public LAST_OUT_HSP_DT As Date                              ' 入院前最後の外来受診(入院)年月日
    Public LAST_SELF_OTHER_HSP_DIV As String = Nothing         ' 自他併科区分
    Public COMMENT As String = Nothing                         ' 処置、転帰等コメント
    Public EXCLUDE_STATISTICS_FLG As Integer = 0               ' 統計処理対象外
    Public REG_STATUS_CD As String = Nothing                   ' 登録状況コード
    Public REG_FINISHED_DT As Date                              ' 登録完了年月日
    Public REG_PERSON_CD As String = Nothing                   ' 登録者コード
    ''' <summary>
    ''' DISEASE_COUNT through MED_COST_COUNT are stored Integers. Neither copy method recounts them,
    ''' so they keep whatever value was loaded.
    ''' </summary>
    Public DISEASE_COUNT As Integer = 0                        ' 傷病名数
    Public OPE_COUNT As Integer = 0                            ' 手術数
    Public CARE_COUNT As Integer = 0                           ' 看護数
    Public TEST_COUNT As Integer = 0                           ' 検体検査数
    Public ASST_ITM1_COUNT As Integer = 0                      ' アセスメントT１項目数
    Public ASST_ITM2_COUNT As Integer = 0                      ' アセスメントT２項目数
    Public CB_COUNT As Integer = 0                             ' データベース項目数
    Public EMERGENCY_COUNT As Integer = 0                      ' 救急入院件数
    Public OTHER_DEPT_COUNT As Integer = 0                     ' 他科受診件数
    Public MED_COST_COUNT As Integer = 0                       ' 総医療費件数
    Public HOUSEHOLDER_NM As String = Nothing                  ' 世帯主氏名
    Public RELATION_CD As String = Nothing                     ' 続柄コード
    Public TAKE_AMBULANCE_CHK As String = Nothing              ' 救急車搬送
    Public PLAN_EMERGENCY_CD As String = Nothing               ' 予定外緊急入院区分
    Public CLINICAL_TRIAL_CHK As String = Nothing              ' 治験
    ''' <summary>
    ''' The actual and expected counts are independent fields. Nothing here checks that one is not
    ''' larger than the other.
    ''' </summary>
    Public CNR_REG_COUNT As Integer = 0                        ' がん登録調査件数
    Public CNR_REG_EXPECTED_COUNT As Integer = 0               ' がん登録調査予定件数
    Public SAME_DISEASE_LAST_HSP_DT As Date                     ' 同一傷病名での前回入院年月日
    Public REMARKS As String = Nothing                         ' 備考
    Public HSP_INFECTION_CHK As String = Nothing               ' 入院時感染症ハイリスク者
    Public DISEASE_READMISSION_FLG As Integer = 0              ' 再入院フラグ（施設基準の再入院対象疾病の再入院）
    Public PATH_COUNT As Integer = 0                           ' 病理件数
    Public PAST_JOB_CD As String = Nothing                     ' 過去職業コード
    Public LIVE_TOGETHER_STATE_CD As String = Nothing          ' 家族との同居状況コード
    Public INTRODUCTION_CHK As String = Nothing                ' 他院紹介
    Public TIME_OUT_FLG As Integer = 0                         ' タイムアウトフラグ
    Public DATA_CAPTURE_DT As Date                              ' データ取込み年月日
    Public NEW_REG_DT As Date                                   ' 新規登録年月日
    Public LASTUPDUSER_CD As String = Nothing                  ' 最終更新者コード
    Public LASTUPD_DT As Date                                   ' 最終更新年月日
    ' 追加項目
    Public DEPT_NM As String = Nothing                         ' 診療科名称
    ''' <summary>
    ''' DEPT_NM, DEPT_RNM and the other names in this block are filled from outside this class.
    ''' Changing DEPT_CD or another code on a record does not refresh its name, so a code and its
    ''' name can drift apart.
    ''' </summary>
    Public DEPT_RNM As String = Nothing                        ' 診療科略称
    Public WARD_NM As String = Nothing                         ' 病棟名称
    Public WARD_RNM As String = Nothing                        ' 病棟略称
    Public START_CNL_NM As String = Nothing                    ' 媒介依頼者　媒介種別名称
    Public START_CNL_RNM As String = Nothing                   ' 入院時媒介依頼者　媒介種別略称
    ''' <summary>
    ''' Each CNL group has two fixed codes, FIXED_CD and FIXED_CD3, kept as separate Strings that
    ''' both copy methods treat alike: Copy keeps both, and OrgCopy drops both.
    ''' </summary>
    Public START_CNL_FIXED_CD As String = Nothing              ' 入院時媒介依頼者　媒介種別固定コード
    Public START_CNL_FIXED_CD3 As String = Nothing             ' 入院時媒介依頼者　媒介種別固定コード3
    Public END_CNL_NM As String = Nothing                      ' 退院時媒介依頼者　媒介種別名称
    Public END_CNL_RNM As String = Nothing                     ' 退院時媒介依頼者　媒介種別略称
    Public END_CNL_FIXED_CD As String = Nothing                ' 退院時媒介依頼者　媒介種別固定コード
    Public END_CNL_FIXED_CD3 As String = Nothing               ' 退院時媒介依頼者　媒介種別固定コード3
    Public END_OUTCOME_NM As String = Nothing                  ' 転帰名称
    Public END_OUTCOME_RNM As String = Nothing                 ' 転帰略称
    Public END_OUTCOME_FIXED_CD As String = Nothing            ' 転帰固定コード
    Public DOCTOR_NM As String = Nothing                       ' 担当医師名称
    Public REG_STATUS_NM As String = Nothing                   ' 登録状況名称
    Public REG_STATUS_RNM As String = Nothing                  ' 登録状況略称
    Public REG_STATUS_FIXED_CD1 As String = Nothing            ' 登録状況固定コード１
    ''' <summary>
    ''' TAKE_AMBULANCE_CHK_NM through HSP_INFECTION_CHK_NM are names only, with no abbreviation, and
    ''' they pair with the *_CHK and *_CD strings of the stored layer.
    ''' </summary>
    Public TAKE_AMBULANCE_CHK_NM As String = Nothing           ' 救急車搬送名称
    Public PLAN_EMERGENCY_NM As String = Nothing               ' 予定外緊急入院名称
    Public CLINICAL_TRIAL_CHK_NM As String = Nothing           ' 治験名称
    Public HSP_INFECTION_CHK_NM As String = Nothing            ' 入院時感染症ハイリスク者区分名称
    ' 表示項目
    Public HSP_FLG_DSP As String = Nothing                     ' 入院フラグ（表示用）
    ''' <summary>
    ''' The display strings come in the order HSP, MAIN_DPM, OUT_HSP, which differs from the flags'
    ''' stored order. They are matched by name, so the order does not matter for copying, but each
    ''' one must be reset by hand when its flag changes.
    ''' </summary>
    Public MAIN_DPM_FLG_DSP As String = Nothing                ' 主科選択（表示用）
    Public OUT_HSP_FLG_DSP As String = Nothing                 ' 外来患者フラグ（表示用）
#End Region
    ''' <summary>
    ''' Unlike OrgCopy, this returns the same type and keeps all three layers, so the copy can stand
    ''' in for the source wherever this class is expected.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_CH_PLUS_OneRec
        ' A new instance starts with every field at its declared default. A field missing from the
        ' list below therefore comes back as Nothing, 0, 0.0 or DateTime.MinValue instead of the
        ' source's value.
        Dim outRec As New datLORRIRIA_CH_PLUS_OneRec
        ' Inside With, each .FIELD names the new record and each Me.FIELD names the source.
        ' Swapping the two sides would overwrite the source instead.
        With outRec
            ' No key check is made. A source whose PATIENT_NO is Nothing and whose numbers are 0
            ' yields a copy with the same empty key.
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .BYOREKI_NO = Me.BYOREKI_NO
            .DEPT_CD = Me.DEPT_CD
            .WARD_CD = Me.WARD_CD
            .DOCTOR_CD = Me.DOCTOR_CD
            ' The flags are copied as raw Integers. Their display text is copied separately near
            ' the end of this list, so both reach the copy as they stood.
            .HSP_FLG = Me.HSP_FLG
            .OUT_HSP_FLG = Me.OUT_HSP_FLG
            .MAIN_DPM_FLG = Me.MAIN_DPM_FLG
            .ZIP_CD = Me.ZIP_CD
            .AREA_CD = Me.AREA_CD
            .ADDRESS_NM = Me.ADDRESS_NM
            .TELNUMBER = Me.TELNUMBER
            .READMISSION_FLG = Me.READMISSION_FLG
            .HSP_AIM_CD = Me.HSP_AIM_CD
            .HSP_FORM_CD = Me.HSP_FORM_CD
            .INTRODUCED_CD = Me.INTRODUCED_CD
            .INTRODUCED_NM = Me.INTRODUCED_NM
            .INTRODUCED_DOCTOR_NM = Me.INTRODUCED_DOCTOR_NM
            .INTRODUCED_REMARKS = Me.INTRODUCED_REMARKS
            .REFERENCE_CD = Me.REFERENCE_CD
            .REFERENCE_NM = Me.REFERENCE_NM
            .REFERENCE_DOCTOR_NM = Me.REFERENCE_DOCTOR_NM
            .REFERENCE_REMARKS = Me.REFERENCE_REMARKS
            .START_CNL_CD = Me.START_CNL_CD
            ' Date is a value type, so the copy holds its own value. An unset START_DT is passed
            ' on as DateTime.MinValue, not turned into Nothing or the current date.
            .START_DT = Me.START_DT
            .START_TIME = Me.START_TIME
            .START_AGE = Me.START_AGE
            .START_MONTH_AGE = Me.START_MONTH_AGE
            .START_DAY_AGE = Me.START_DAY_AGE
            .END_DT = Me.END_DT
            .END_TIME = Me.END_TIME
            .END_AGE = Me.END_AGE
            .END_MONTH_AGE = Me.END_MONTH_AGE
            .END_DAY_AGE = Me.END_DAY_AGE
            ' HSP_DAYS is copied, not recomputed. For a source whose START_DT and END_DT are ten
            ' days apart but whose HSP_DAYS is 0, the copy also reads 0.
            .HSP_DAYS = Me.HSP_DAYS
            .END_CNL_CD = Me.END_CNL_CD
            .END_OUTCOME_CD = Me.END_OUTCOME_CD
            ' Doubles are assigned bit for bit, so a STATURE of 165.4 still compares equal to the
            ' source with = after copying.
            .STATURE = Me.STATURE
            .WEIGHT = Me.WEIGHT
            .INSURANCE_CD1 = Me.INSURANCE_CD1
            .INSURANCE_CD2 = Me.INSURANCE_CD2
            .INSURANCE_CD3 = Me.INSURANCE_CD3
            .CURRENT_JOB_CD = Me.CURRENT_JOB_CD
            .FIRST_DIAGNOSIS_DT = Me.FIRST_DIAGNOSIS_DT
            .OTHER_DEPT_CHK = Me.OTHER_DEPT_CHK
            .BLOOD_TRAN_CHK = Me.BLOOD_TRAN_CHK
            .OPE_CHK = Me.OPE_CHK
            .DPC_CD = Me.DPC_CD
            .TOTAL_MED_COST = Me.TOTAL_MED_COST
            ' The six slots are copied in slot order. If INFECTION2 is Nothing and INFECTION3 is
            ' set, the copy has the same gap.
            .INFECTION1 = Me.INFECTION1
            .INFECTION2 = Me.INFECTION2
            .INFECTION3 = Me.INFECTION3
            .INFECTION4 = Me.INFECTION4
            .INFECTION5 = Me.INFECTION5
            .INFECTION6 = Me.INFECTION6
            .OTHER_INFECTION = Me.OTHER_INFECTION
            ' ALLERGY1 to ALLERGY6 are copied slot for slot, keeping gaps and order just as the
            ' infection slots do.
            .ALLERGY1 = Me.ALLERGY1
            .ALLERGY2 = Me.ALLERGY2
            .ALLERGY3 = Me.ALLERGY3
            .ALLERGY4 = Me.ALLERGY4
            .ALLERGY5 = Me.ALLERGY5
            .ALLERGY6 = Me.ALLERGY6
            .OTHER_ALLERGY = Me.OTHER_ALLERGY
            .LAST_OUT_HSP_DT = Me.LAST_OUT_HSP_DT
            .LAST_SELF_OTHER_HSP_DIV = Me.LAST_SELF_OTHER_HSP_DIV
            .COMMENT = Me.COMMENT
            .EXCLUDE_STATISTICS_FLG = Me.EXCLUDE_STATISTICS_FLG
            .REG_STATUS_CD = Me.REG_STATUS_CD
            .REG_FINISHED_DT = Me.REG_FINISHED_DT
            .REG_PERSON_CD = Me.REG_PERSON_CD
            ' The counts are copied as stored numbers, not recounted, so a DISEASE_COUNT of 3
            ' stays 3 in the copy whatever else has changed.
            .DISEASE_COUNT = Me.DISEASE_COUNT
            .OPE_COUNT = Me.OPE_COUNT
            .CARE_COUNT = Me.CARE_COUNT
            .TEST_COUNT = Me.TEST_COUNT
            .ASST_ITM1_COUNT = Me.ASST_ITM1_COUNT
            .ASST_ITM2_COUNT = Me.ASST_ITM2_COUNT
            .CB_COUNT = Me.CB_COUNT
            .EMERGENCY_COUNT = Me.EMERGENCY_COUNT
            .OTHER_DEPT_COUNT = Me.OTHER_DEPT_COUNT
            .MED_COST_COUNT = Me.MED_COST_COUNT
            .HOUSEHOLDER_NM = Me.HOUSEHOLDER_NM
            .RELATION_CD = Me.RELATION_CD
            .TAKE_AMBULANCE_CHK = Me.TAKE_AMBULANCE_CHK
            .PLAN_EMERGENCY_CD = Me.PLAN_EMERGENCY_CD
            .CLINICAL_TRIAL_CHK = Me.CLINICAL_TRIAL_CHK
            .CNR_REG_COUNT = Me.CNR_REG_COUNT
            .CNR_REG_EXPECTED_COUNT = Me.CNR_REG_EXPECTED_COUNT
            .SAME_DISEASE_LAST_HSP_DT = Me.SAME_DISEASE_LAST_HSP_DT
            .REMARKS = Me.REMARKS
            .HSP_INFECTION_CHK = Me.HSP_INFECTION_CHK
            .DISEASE_READMISSION_FLG = Me.DISEASE_READMISSION_FLG
            .PATH_COUNT = Me.PATH_COUNT
            .PAST_JOB_CD = Me.PAST_JOB_CD
            .LIVE_TOGETHER_STATE_CD = Me.LIVE_TOGETHER_STATE_CD
            .INTRODUCTION_CHK = Me.INTRODUCTION_CHK
            .TIME_OUT_FLG = Me.TIME_OUT_FLG
            ' DATA_CAPTURE_DT and NEW_REG_DT are copied unchanged, so a copy keeps the source's
            ' capture and registration dates rather than getting new ones.
            .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT
            .NEW_REG_DT = Me.NEW_REG_DT
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
            ' 追加項目
            .DEPT_NM = Me.DEPT_NM
            .DEPT_RNM = Me.DEPT_RNM
            .WARD_NM = Me.WARD_NM
            .WARD_RNM = Me.WARD_RNM
            .START_CNL_NM = Me.START_CNL_NM
            .START_CNL_RNM = Me.START_CNL_RNM
            ' Both fixed codes of each CNL group are copied. Dropping either line would leave that
            ' code Nothing in the copy, with no error.
            .START_CNL_FIXED_CD = Me.START_CNL_FIXED_CD
            .START_CNL_FIXED_CD3 = Me.START_CNL_FIXED_CD3
            .END_CNL_NM = Me.END_CNL_NM
            .END_CNL_RNM = Me.END_CNL_RNM
            .END_CNL_FIXED_CD = Me.END_CNL_FIXED_CD
            .END_CNL_FIXED_CD3 = Me.END_CNL_FIXED_CD3
            .END_OUTCOME_NM = Me.END_OUTCOME_NM
            .END_OUTCOME_RNM = Me.END_OUTCOME_RNM
            .END_OUTCOME_FIXED_CD = Me.END_OUTCOME_FIXED_CD
            .DOCTOR_NM = Me.DOCTOR_NM
            .REG_STATUS_NM = Me.REG_STATUS_NM
            .REG_STATUS_RNM = Me.REG_STATUS_RNM
            .REG_STATUS_FIXED_CD1 = Me.REG_STATUS_FIXED_CD1
            .TAKE_AMBULANCE_CHK_NM = Me.TAKE_AMBULANCE_CHK_NM
            .PLAN_EMERGENCY_NM = Me.PLAN_EMERGENCY_NM
            .CLINICAL_TRIAL_CHK_NM = Me.CLINICAL_TRIAL_CHK_NM
            .HSP_INFECTION_CHK_NM = Me.HSP_INFECTION_CHK_NM
            ' 表示項目
            .HSP_FLG_DSP = Me.HSP_FLG_DSP
            .MAIN_DPM_FLG_DSP = Me.MAIN_DPM_FLG_DSP
            .OUT_HSP_FLG_DSP = Me.OUT_HSP_FLG_DSP
        End With
        ' Assigning to the function name sets the return value, and End Function follows at once,
        ' so this acts like Return outRec. The caller gets the only reference to the new record.
        Copy = outRec
    End Function

    ''' <summary>
    ''' Builds a datLORRIRIA_CH_OneRec from the stored columns only. The assignments stop at LASTUPD_DT,
    ''' so the lookup names, abbreviations, fixed codes and *_DSP texts are dropped. This list ties
    ''' the two classes together. A column added to the table needs a field in both classes and a
    ''' line in both Copy and OrgCopy. Otherwise OrgCopy leaves it at its default without any error.
    ''' </summary>
    Public Function OrgCopy() As datLORRIRIA_CH_OneRec
        ' The result is a different class, so every .FIELD assigned below must be declared on
        ' datLORRIRIA_CH_OneRec for this method to compile.
        Dim outRec As New datLORRIRIA_CH_OneRec
        With outRec
            ' These assignments mirror the stored block of Copy in the same order, so the two
            ' lists can be compared line by line.
            .PATIENT_NO = Me.PATIENT_NO
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .CH_NO = Me.CH_NO
            .BYOREKI_NO = Me.BYOREKI_NO
            ' DEPT_CD, WARD_CD and DOCTOR_CD are copied, but OrgCopy sets none of the matching
            ' names, so the result has the codes without their names or abbreviations.
            .DEPT_CD = Me.DEPT_CD
            .WARD_CD = Me.WARD_CD
            .DOCTOR_CD = Me.DOCTOR_CD
            .HSP_FLG = Me.HSP_FLG
            .OUT_HSP_FLG = Me.OUT_HSP_FLG
            .MAIN_DPM_FLG = Me.MAIN_DPM_FLG
            .ZIP_CD = Me.ZIP_CD
            .AREA_CD = Me.AREA_CD
            .ADDRESS_NM = Me.ADDRESS_NM
            .TELNUMBER = Me.TELNUMBER
            .READMISSION_FLG = Me.READMISSION_FLG
            .HSP_AIM_CD = Me.HSP_AIM_CD
            .HSP_FORM_CD = Me.HSP_FORM_CD
            .INTRODUCED_CD = Me.INTRODUCED_CD
            .INTRODUCED_NM = Me.INTRODUCED_NM
            .INTRODUCED_DOCTOR_NM = Me.INTRODUCED_DOCTOR_NM
            .INTRODUCED_REMARKS = Me.INTRODUCED_REMARKS
            .REFERENCE_CD = Me.REFERENCE_CD
            .REFERENCE_NM = Me.REFERENCE_NM
            .REFERENCE_DOCTOR_NM = Me.REFERENCE_DOCTOR_NM
            .REFERENCE_REMARKS = Me.REFERENCE_REMARKS
            .START_CNL_CD = Me.START_CNL_CD
            ' START_DT and the other Date fields are copied as values, so an unset date arrives in
            ' the result as DateTime.MinValue.
            .START_DT = Me.START_DT
            .START_TIME = Me.START_TIME
            .START_AGE = Me.START_AGE
            .START_MONTH_AGE = Me.START_MONTH_AGE
            .START_DAY_AGE = Me.START_DAY_AGE
            .END_DT = Me.END_DT
            .END_TIME = Me.END_TIME
            .END_AGE = Me.END_AGE
            .END_MONTH_AGE = Me.END_MONTH_AGE
            .END_DAY_AGE = Me.END_DAY_AGE
            .HSP_DAYS = Me.HSP_DAYS
            .END_CNL_CD = Me.END_CNL_CD
            .END_OUTCOME_CD = Me.END_OUTCOME_CD
            .STATURE = Me.STATURE
            .WEIGHT = Me.WEIGHT
            .INSURANCE_CD1 = Me.INSURANCE_CD1
            .INSURANCE_CD2 = Me.INSURANCE_CD2
            .INSURANCE_CD3 = Me.INSURANCE_CD3
            .CURRENT_JOB_CD = Me.CURRENT_JOB_CD
            .FIRST_DIAGNOSIS_DT = Me.FIRST_DIAGNOSIS_DT
            .OTHER_DEPT_CHK = Me.OTHER_DEPT_CHK
            .BLOOD_TRAN_CHK = Me.BLOOD_TRAN_CHK
            .OPE_CHK = Me.OPE_CHK
            .DPC_CD = Me.DPC_CD
            .TOTAL_MED_COST = Me.TOTAL_MED_COST
            .INFECTION1 = Me.INFECTION1
            .INFECTION2 = Me.INFECTION2
            .INFECTION3 = Me.INFECTION3
            .INFECTION4 = Me.INFECTION4
            .INFECTION5 = Me.INFECTION5
            .INFECTION6 = Me.INFECTION6
            .OTHER_INFECTION = Me.OTHER_INFECTION
            .ALLERGY1 = Me.ALLERGY1
            .ALLERGY2 = Me.ALLERGY2
            .ALLERGY3 = Me.ALLERGY3
            .ALLERGY4 = Me.ALLERGY4
            .ALLERGY5 = Me.ALLERGY5
            .ALLERGY6 = Me.ALLERGY6
            .OTHER_ALLERGY = Me.OTHER_ALLERGY
            .LAST_OUT_HSP_DT = Me.LAST_OUT_HSP_DT
            .LAST_SELF_OTHER_HSP_DIV = Me.LAST_SELF_OTHER_HSP_DIV
            .COMMENT = Me.COMMENT
            .EXCLUDE_STATISTICS_FLG = Me.EXCLUDE_STATISTICS_FLG
            .REG_STATUS_CD = Me.REG_STATUS_CD
            .REG_FINISHED_DT = Me.REG_FINISHED_DT
            .REG_PERSON_CD = Me.REG_PERSON_CD
            .DISEASE_COUNT = Me.DISEASE_COUNT
            .OPE_COUNT = Me.OPE_COUNT
            .CARE_COUNT = Me.CARE_COUNT
            .TEST_COUNT = Me.TEST_COUNT
            .ASST_ITM1_COUNT = Me.ASST_ITM1_COUNT
            .ASST_ITM2_COUNT = Me.ASST_ITM2_COUNT
            .CB_COUNT = Me.CB_COUNT
            .EMERGENCY_COUNT = Me.EMERGENCY_COUNT
            .OTHER_DEPT_COUNT = Me.OTHER_DEPT_COUNT
            .MED_COST_COUNT = Me.MED_COST_COUNT
            .HOUSEHOLDER_NM = Me.HOUSEHOLDER_NM
            .RELATION_CD = Me.RELATION_CD
            .TAKE_AMBULANCE_CHK = Me.TAKE_AMBULANCE_CHK
            .PLAN_EMERGENCY_CD = Me.PLAN_EMERGENCY_CD
            .CLINICAL_TRIAL_CHK = Me.CLINICAL_TRIAL_CHK
            .CNR_REG_COUNT = Me.CNR_REG_COUNT
            .CNR_REG_EXPECTED_COUNT = Me.CNR_REG_EXPECTED_COUNT
            .SAME_DISEASE_LAST_HSP_DT = Me.SAME_DISEASE_LAST_HSP_DT
            .REMARKS = Me.REMARKS
            .HSP_INFECTION_CHK = Me.HSP_INFECTION_CHK
            .DISEASE_READMISSION_FLG = Me.DISEASE_READMISSION_FLG
            .PATH_COUNT = Me.PATH_COUNT
            .PAST_JOB_CD = Me.PAST_JOB_CD
            .LIVE_TOGETHER_STATE_CD = Me.LIVE_TOGETHER_STATE_CD
            .INTRODUCTION_CHK = Me.INTRODUCTION_CHK
            .TIME_OUT_FLG = Me.TIME_OUT_FLG
            .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT
            .NEW_REG_DT = Me.NEW_REG_DT
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            ' The update stamps are copied unchanged. A result saved without further edits still
            ' carries the source's LASTUPDUSER_CD and LASTUPD_DT, because nothing here sets the
            ' current user or time.
            .LASTUPD_DT = Me.LASTUPD_DT
        End With
        ' Assigning to OrgCopy sets the return value, and the caller receives the only reference
        ' to the new datLORRIRIA_CH_OneRec. This method only reads Me and never changes it.
        OrgCopy = outRec
    End Function
End Class
