''' <summary>
''' Holds one survey record as a flat set of public fields, one per column, with no checking or
''' logic beyond clearing and copying. New assigns Nothing to each field, which leaves strings null
''' and every Integer, Double and Date field at its zero default. Copy builds a fresh instance
''' through New and then assigns each field from the source in declaration order. Both methods name
''' every field one by one, so a field added to the class needs a line in both, or a copy will carry
''' only the default for it. The class is NotInheritable, so it cannot be extended by a subclass
''' that copies extra fields.
''' </summary>
Public NotInheritable Class datLORRIRIA_CH_OneRec
''' <summary>
''' PATIENT_NO, HSP_HISTORY_NO and CH_NO together name one survey, and LORRIRIA_CB_SB rows are tied to a
''' survey by the same three columns.
''' </summary>
Public PATIENT_NO              As String                                  '患者番号               
''' <summary>
''' HSP_HISTORY_NO and CH_NO are Integer while PATIENT_NO is a String, so on a record whose keys
''' were never filled the two numeric key parts read 0 rather than Nothing.
''' </summary>
Public HSP_HISTORY_NO          As Integer                                 '入院履歴番号           
Public CH_NO                   As Integer                                 '調査票番号             
''' <summary>
''' The code and name fields that follow are plain Strings; the class does no trimming, length
''' checking or lookup, so whatever a caller assigns is kept as is and passed on by Copy.
''' </summary>
Public BYOREKI_NO              As String                                  '病暦番号               
Public DEPT_CD                 As String                                  '診療科コード           
Public WARD_CD                 As String                                  '病棟コード             
Public DOCTOR_CD               As String                                  '医師コード             
''' <summary>
''' Flag fields are Integer rather than Boolean, so any integer value fits here; what each value
''' means is decided by the code that reads and writes the record, not by this class.
''' </summary>
Public HSP_FLG                 As Integer                                 '現入院フラグ           
Public OUT_HSP_FLG             As Integer                                 '院外入院フラグ         
Public MAIN_DPM_FLG            As Integer                                 '主調査票フラグ         
Public ZIP_CD                  As String                                  '郵便番号               
Public AREA_CD                 As String                                  '都道府県コード         
Public ADDRESS_NM              As String                                  '住所                   
Public TELNUMBER               As String                                  '電話番号               
Public READMISSION_FLG         As Integer                                 '再入院フラグ           
Public HSP_AIM_CD              As String                                  '入院目的コード         
Public HSP_FORM_CD             As String                                  '入院形態コード         
Public INTRODUCED_CD           As String                                  '紹介元コード           
Public INTRODUCED_NM           As String                                  '紹介元名               
Public INTRODUCED_DOCTOR_NM    As String                                  '紹介元医師名           
Public INTRODUCED_REMARKS      As String                                  '紹介元備考             
Public REFERENCE_CD            As String                                  '参照元コード           
Public REFERENCE_NM            As String                                  '参照元名               
Public REFERENCE_DOCTOR_NM     As String                                  '参照元医師名           
Public REFERENCE_REMARKS       As String                                  '参照元備考             
Public START_CNL_CD            As String                                  '入院経路コード         
''' <summary>
''' START_DT is a Date that New leaves at Date.MinValue, while the time of day is kept separately as
''' text in START_TIME; a reader that needs one moment must combine the two, and MinValue is the
''' only sign that the date was never filled.
''' </summary>
Public START_DT                As Date                                    '入院日                 
Public START_TIME              As String                                  '入院時刻               
''' <summary>
''' Age at the start is split over three Integer fields; the class does not derive them from
''' START_DT or keep them in line with each other.
''' </summary>
Public START_AGE               As Integer                                 '入院時年齢             
Public START_MONTH_AGE         As Integer                                 '入院時月齢             
Public START_DAY_AGE           As Integer                                 '入院時日齢             
Public END_DT                  As Date                                    '出院日                 
Public END_TIME                As String                                  '出院時刻               
Public END_AGE                 As Integer                                 '出院時年齢             
Public END_MONTH_AGE           As Integer                                 '出院時月齢             
Public END_DAY_AGE             As Integer                                 '出院時日齢             
''' <summary>
''' HSP_DAYS is stored, not computed here: changing START_DT or END_DT on an instance leaves it as
''' it was, so code that edits either date has to update it as well.
''' </summary>
Public HSP_DAYS                As Integer                                 '在院日数               
Public END_CNL_CD              As String                                  '出院経路コード         
Public END_OUTCOME_CD          As String                                  '転帰コード             
''' <summary>
''' STATURE and WEIGHT are Double and start at 0.0, so a zero here cannot be told apart from a value
''' that was never entered.
''' </summary>
Public STATURE                 As Double                                  '身長                   
Public WEIGHT                  As Double                                  '体重                   
Public INSURANCE_CD1           As String                                  '保険1コード            
Public INSURANCE_CD2           As String                                  '保険2コード            
Public INSURANCE_CD3           As String                                  '保険3コード            
Public CURRENT_JOB_CD          As String                                  '現職コード             
Public FIRST_DIAGNOSIS_DT      As Date                                    '初診日                 
Public OTHER_DEPT_CHK          As String                                  '他科受診チェック       
Public BLOOD_TRAN_CHK          As String                                  '輸血チェック           
Public OPE_CHK                 As String                                  '手術チェック           
Public DPC_CD                  As String                                  'DPCコード              
''' <summary>
''' TOTAL_MED_COST is a 32-bit Integer and holds at most 2,147,483,647; under the default checked
''' arithmetic of Visual Basic, assigning a larger Long to it throws an OverflowException.
''' </summary>
Public TOTAL_MED_COST          As Integer                                 '医療費総数             
''' <summary>
''' Infections have six fixed slots plus OTHER_INFECTION; a seventh slot needs a new field here and
''' matching lines in New and Copy.
''' </summary>
Public INFECTION1              As String                                  '感染症1                
Public INFECTION2              As String                                  '感染症2                
Public INFECTION3              As String                                  '感染症3                
Public INFECTION4              As String                                  '感染症4                
Public INFECTION5              As String                                  '感染症5                
Public INFECTION6              As String                                  '感染症6                
Public OTHER_INFECTION         As String                                  'その他感染症           
''' <summary>
''' The allergy fields use the same six-plus-other layout as the infection fields, and the same rule
''' applies when adding a slot.
''' </summary>
Public ALLERGY1                As String                                  'アレルギー1            
Public ALLERGY2                As String                                  'アレルギー2            
Public ALLERGY3                As String                                  'アレルギー3            
Public ALLERGY4                As String                                  'アレルギー4            
Public ALLERGY5                As String                                  'アレルギー5            
Public ALLERGY6                As String                                  'アレルギー6            
Public OTHER_ALLERGY           As String                                  'その他アレルギー       
''' <summary>
''' Like every Date field here, LAST_OUT_HSP_DT cannot hold a null: Date is a value type, so an
''' unknown date is Date.MinValue.
''' </summary>
Public LAST_OUT_HSP_DT         As Date                                    '前回院外入院日         
Public LAST_SELF_OTHER_HSP_DIV As String                                  '前回自院他院区分       
Public COMMENT                 As String                                  'コメント               
Public EXCLUDE_STATISTICS_FLG  As Integer                                 '統計対象外フラグ       
Public REG_STATUS_CD           As String                                  '登録状況コード         
Public REG_FINISHED_DT         As Date                                    '登録終了日             
Public REG_PERSON_CD           As String                                  '登録者1コード          
''' <summary>
''' The count fields are plain Integers stored with the record; nothing in this class counts related
''' rows, so they keep whatever a caller assigns, and Copy passes them on unchanged.
''' </summary>
Public DISEASE_COUNT           As Integer                                 '診断件数               
Public OPE_COUNT               As Integer                                 '手術件数               
Public CARE_COUNT              As Integer                                 '看護件数               
Public TEST_COUNT              As Integer                                 '検体検査件数           
Public ASST_ITM1_COUNT         As Integer                                 '付属項目1件数          
Public ASST_ITM2_COUNT         As Integer                                 '付属項目2件数          
Public CB_COUNT                As Integer                                 '子供件数               
Public EMERGENCY_COUNT         As Integer                                 '緊急件数               
Public OTHER_DEPT_COUNT        As Integer                                 '他科受診件数           
Public MED_COST_COUNT          As Integer                                 '医療費請求件数         
Public HOUSEHOLDER_NM          As String                                  '世帯主名               
Public RELATION_CD             As String                                  '続柄コード             
Public TAKE_AMBULANCE_CHK      As String                                  '救急車搬送チェック     
Public PLAN_EMERGENCY_CD       As String                                  '予定外区分コード       
Public CLINICAL_TRIAL_CHK      As String                                  '治験詳細チェック       
Public CNR_REG_COUNT           As Integer                                 'がん登録件数           
Public CNR_REG_EXPECTED_COUNT  As Integer                                 'がん登録予定件数       
Public SAME_DISEASE_LAST_HSP_DT As Date                                   '同一傷病前回入院日     
Public REMARKS                 As String                                  '備考                   
Public HSP_INFECTION_CHK       As String                                  '様式1-2再掲チェック    
Public DISEASE_READMISSION_FLG As Integer                                 '同一傷病再入院フラグ   
Public PATH_COUNT              As Integer                                 '病理件数               
Public PAST_JOB_CD             As String                                  '過去職コード           
Public LIVE_TOGETHER_STATE_CD  As String                                  '同居家族状況コード     
Public INTRODUCTION_CHK        As String                                  '紹介状添付チェック     
Public TIME_OUT_FLG            As Integer                                 'タイムアウトフラグ     
''' <summary>
''' The capture, registration and last-update stamps are set only by callers: New clears them to
''' Date.MinValue and Copy keeps the source values, so a copy saved as a new row still carries the
''' old stamps unless the caller overwrites them.
''' </summary>
Public DATA_CAPTURE_DT         As Date                                    'データ取込日           
Public NEW_REG_DT              As Date                                    '初期登録日時           
Public LASTUPDUSER_CD          As String                                  '最終更新者             
Public LASTUPD_DT              As Date                                    '最終更新日時           

''' <summary>
''' Because Nothing converts to each type's default, this leaves every String null, every Integer 0,
''' every Double 0.0 and every Date at Date.MinValue, the same values the fields already hold before
''' the constructor body runs.
''' </summary>
Public Sub New()
MyBase.New()
' Strings become null references, not empty strings, so code reading a field of a fresh record
' must allow for Nothing; calling Length or Trim on it throws a NullReferenceException.
Me.PATIENT_NO = Nothing
' Assigning Nothing to an Integer stores 0, so HSP_HISTORY_NO and CH_NO of a new record are both
' 0.
Me.HSP_HISTORY_NO = Nothing
Me.CH_NO = Nothing
Me.BYOREKI_NO = Nothing
Me.DEPT_CD = Nothing
Me.WARD_CD = Nothing
Me.DOCTOR_CD = Nothing
Me.HSP_FLG = Nothing
Me.OUT_HSP_FLG = Nothing
Me.MAIN_DPM_FLG = Nothing
Me.ZIP_CD = Nothing
Me.AREA_CD = Nothing
Me.ADDRESS_NM = Nothing
Me.TELNUMBER = Nothing
Me.READMISSION_FLG = Nothing
Me.HSP_AIM_CD = Nothing
Me.HSP_FORM_CD = Nothing
Me.INTRODUCED_CD = Nothing
Me.INTRODUCED_NM = Nothing
Me.INTRODUCED_DOCTOR_NM = Nothing
Me.INTRODUCED_REMARKS = Nothing
Me.REFERENCE_CD = Nothing
Me.REFERENCE_NM = Nothing
Me.REFERENCE_DOCTOR_NM = Nothing
Me.REFERENCE_REMARKS = Nothing
Me.START_CNL_CD = Nothing
' For a Date, Nothing is Date.MinValue, and each Date field of a fresh record holds that value.
Me.START_DT = Nothing
Me.START_TIME = Nothing
Me.START_AGE = Nothing
Me.START_MONTH_AGE = Nothing
Me.START_DAY_AGE = Nothing
Me.END_DT = Nothing
Me.END_TIME = Nothing
Me.END_AGE = Nothing
Me.END_MONTH_AGE = Nothing
Me.END_DAY_AGE = Nothing
Me.HSP_DAYS = Nothing
Me.END_CNL_CD = Nothing
Me.END_OUTCOME_CD = Nothing
' Nothing assigned to a Double gives 0.0.
Me.STATURE = Nothing
Me.WEIGHT = Nothing
Me.INSURANCE_CD1 = Nothing
Me.INSURANCE_CD2 = Nothing
Me.INSURANCE_CD3 = Nothing
Me.CURRENT_JOB_CD = Nothing
Me.FIRST_DIAGNOSIS_DT = Nothing
Me.OTHER_DEPT_CHK = Nothing
Me.BLOOD_TRAN_CHK = Nothing
Me.OPE_CHK = Nothing
Me.DPC_CD = Nothing
Me.TOTAL_MED_COST = Nothing
Me.INFECTION1 = Nothing
Me.INFECTION2 = Nothing
Me.INFECTION3 = Nothing
Me.INFECTION4 = Nothing
Me.INFECTION5 = Nothing
Me.INFECTION6 = Nothing
Me.OTHER_INFECTION = Nothing
Me.ALLERGY1 = Nothing
Me.ALLERGY2 = Nothing
Me.ALLERGY3 = Nothing
Me.ALLERGY4 = Nothing
Me.ALLERGY5 = Nothing
Me.ALLERGY6 = Nothing
Me.OTHER_ALLERGY = Nothing
Me.LAST_OUT_HSP_DT = Nothing
Me.LAST_SELF_OTHER_HSP_DIV = Nothing
Me.COMMENT = Nothing
Me.EXCLUDE_STATISTICS_FLG = Nothing
Me.REG_STATUS_CD = Nothing
Me.REG_FINISHED_DT = Nothing
Me.REG_PERSON_CD = Nothing
Me.DISEASE_COUNT = Nothing
Me.OPE_COUNT = Nothing
Me.CARE_COUNT = Nothing
Me.TEST_COUNT = Nothing
Me.ASST_ITM1_COUNT = Nothing
Me.ASST_ITM2_COUNT = Nothing
Me.CB_COUNT = Nothing
Me.EMERGENCY_COUNT = Nothing
Me.OTHER_DEPT_COUNT = Nothing
Me.MED_COST_COUNT = Nothing
Me.HOUSEHOLDER_NM = Nothing
Me.RELATION_CD = Nothing
Me.TAKE_AMBULANCE_CHK = Nothing
Me.PLAN_EMERGENCY_CD = Nothing
Me.CLINICAL_TRIAL_CHK = Nothing
Me.CNR_REG_COUNT = Nothing
Me.CNR_REG_EXPECTED_COUNT = Nothing
Me.SAME_DISEASE_LAST_HSP_DT = Nothing
Me.REMARKS = Nothing
Me.HSP_INFECTION_CHK = Nothing
Me.DISEASE_READMISSION_FLG = Nothing
Me.PATH_COUNT = Nothing
Me.PAST_JOB_CD = Nothing
Me.LIVE_TOGETHER_STATE_CD = Nothing
Me.INTRODUCTION_CHK = Nothing
Me.TIME_OUT_FLG = Nothing
Me.DATA_CAPTURE_DT = Nothing
Me.NEW_REG_DT = Nothing
Me.LASTUPDUSER_CD = Nothing
Me.LASTUPD_DT = Nothing
End Sub

''' <summary>
''' Copy assigns each field of this instance to a new one, one assignment per field. Strings are
''' immutable and the other fields are value types, so the two objects share no state that can
''' change: later assigning a field on either leaves the other as it was. A field left out of the
''' With block would keep the constructor's default in the copy.
''' </summary>
Public Function Copy() As datLORRIRIA_CH_OneRec
' rtn is built through New, so it starts from the cleared state before the With block overwrites
' each field.
Dim rtn As New datLORRIRIA_CH_OneRec
With rtn
' String fields copy the reference; since strings cannot change, a later assignment on either
' object replaces only its own reference.
.PATIENT_NO = Me.PATIENT_NO
.HSP_HISTORY_NO = Me.HSP_HISTORY_NO
.CH_NO = Me.CH_NO
.BYOREKI_NO = Me.BYOREKI_NO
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
' Date fields copy by value, including Date.MinValue, so a date never filled on the source is
' still unfilled on the copy.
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
.LASTUPD_DT = Me.LASTUPD_DT
End With
' Copy leaves the source instance unmodified.
Return rtn
End Function
End Class
