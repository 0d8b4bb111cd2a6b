''' <summary>
''' データクラス(CHテーブル)
''' </summary>
Public NotInheritable Class datCH
	''' <summary>
	''' These are public fields with no constructor. Until set, a String reads Nothing, an Int32
	''' reads 0, and a Date reads Date.MinValue, because a Date cannot hold Nothing. The first three
	''' fields also open datLendItm, datWard and datOpeStartEndDt, with the same names and types.
	''' </summary>
	Public PATIENT_NO As String        '患者番号
	Public HSP_HISTORY_NO As Int32     '入院履歴番号
	Public CH_NO As Int32              'CH番号
	Public BYOREKI_NO As String        '病歴番号
	Public DEPT_CD As String           '診療科コード
	Public WARD_CD As String           '病棟コード
	Public DOCTOR_CD As String         '主治医コード
	''' <summary>
	''' The FLG fields are Int32, not Boolean, so an unset flag reads 0 and cannot be told apart
	''' from a flag set to 0.
	''' </summary>
	Public HSP_FLG As Int32            '入院フラグ
	Public OUT_HSP_FLG As Int32        '入院外来フラグ
	Public MAIN_DPM_FLG As Int32       '主科フラグ
	Public ZIP_CD As String           '郵便番号
	Public AREA_CD As String           '住所大分類コード
	Public ADDRESS_NM As String           '住所詳細
	Public TELNUMBER As String           '電話番号
	Public READMISSION_FLG As Int32 '再入院フラグ
	Public HSP_AIM_CD As String                  '入院目的コード
	Public HSP_FORM_CD As String                '入院形態コード
	Public INTRODUCED_CD As String             '紹介元コード
	Public INTRODUCED_NM As String            '紹介元名称
	Public INTRODUCED_DOCTOR_NM As String        '紹介元医師名称
	Public INTRODUCED_REMARKS As String          '紹介元備考
	Public REFERENCE_CD As String             '照会元コード
	Public REFERENCE_NM As String            '照会元名称
	Public REFERENCE_DOCTOR_NM As String        '照会元医師名称
	Public REFERENCE_REMARKS As String          '照会元備考
	Public START_CNL_CD As String               '入院経路コード
	''' <summary>
	''' START_DT and START_TIME are separate fields, a Date and a String. Nothing in this class
	''' keeps the two in step.
	''' </summary>
	Public START_DT As Date                        '入院日時 
	Public START_TIME As String              '入院時刻 
	Public START_AGE As Int32             '入院時年齢 
	Public START_MONTH_AGE As Int32       '入院時には月齢：新生児
	Public START_DAY_AGE As Int32         '入院時には日齢：新生児
	''' <summary>
	''' END_DT reads Date.MinValue until it is set. Test for that value, not for Nothing.
	''' </summary>
	Public END_DT As Date                       '退院日時 
	Public END_TIME As String                '退院時刻 
	Public END_AGE As Int32               '退院時年齢 
	Public END_MONTH_AGE As Int32         '退院時には月齢：新生児
	Public END_DAY_AGE As Int32           '退院時には日齢：新生児
	''' <summary>
	''' HSP_DAYS is a stored number, not worked out from START_DT and END_DT. Changing either date
	''' leaves it as it was.
	''' </summary>
	Public HSP_DAYS As Int32              '在院日数 
	Public END_CNL_CD As String               '退院経路コード
	Public END_OUTCOME_CD As String          '退院転帰コード
	''' <summary>
	''' STATURE and WEIGHT read 0.0 when unset, the same as a recorded zero.
	''' </summary>
	Public STATURE As Double                    '身長       
	Public WEIGHT As Double                     '体重       
	Public INSURANCE_CD1 As String                '保険コード
	Public INSURANCE_CD2 As String                '保険コード
	Public INSURANCE_CD3 As String                '保険コード
	Public CURRENT_JOB_CD As String           '現在の職業コード
	Public FIRST_DIAGNOSIS_DT As Date      '初診年月日 
	Public OTHER_DEPT_CHK As String          '他科受診の有無 
	Public BLOOD_TRAN_CHK As String          '輸血歴の有無 
	Public OPE_CHK As String                 '手術歴の有無 
	Public DPC_CD As String                    'DPCコード
	''' <summary>
	''' The total is an Int32, so it cannot go past 2,147,483,647.
	''' </summary>
	Public TOTAL_MED_COST As Int32             '診療報酬請求金額の総額 
	Public INFECTION1 As String               '院内感染菌1
	Public INFECTION2 As String               '院内感染菌2
	Public INFECTION3 As String               '院内感染菌3
	Public INFECTION4 As String               '院内感染菌4
	Public INFECTION5 As String               '院内感染菌5
	Public INFECTION6 As String               '院内感染菌6
	Public OTHER_INFECTION As String           'その他の院内感染菌
	Public ALLERGY1 As String               'アレルギー1
	Public ALLERGY2 As String               'アレルギー2
	Public ALLERGY3 As String               'アレルギー3
	Public ALLERGY4 As String               'アレルギー4
	Public ALLERGY5 As String               'アレルギー5
	Public ALLERGY6 As String               'アレルギー6
	Public OTHER_ALLERGY As String           'その他のアレルギー
	Public LAST_OUT_HSP_DT As Date         '直近の外出外泊日をセット
	Public LAST_SELF_OTHER_HSP_DIV As String     '直近の事業所区分をセット
	Public COMMENT As String                    'コメント
	Public EXCLUDE_STATISTICS_FLG As Int32 '統計対象外フラグ
	Public REG_STATUS_CD As String               '登録状態区分コード
	Public REG_FINISHED_DT As Date        '登録完了状態遷移日
	Public REG_PERSON_CD As String               '登録者コード
	''' <summary>
	''' The COUNT fields are stored values. This class does not keep them equal to the number of any
	''' related rows.
	''' </summary>
	Public DISEASE_COUNT As Int32              '病名件数
	Public OPE_COUNT As Int32                  '手術件数
	Public CARE_COUNT As Int32                 '看護分類件数
	Public TEST_COUNT As Int32                 '検査値件数
	Public ASST_ITM1_COUNT As Int32            '予備1件数
	Public ASST_ITM2_COUNT As Int32            '予備2件数
	Public CB_COUNT As Int32                   '混合録件数
	Public EMERGENCY_COUNT As Int32            '緊急入院
	Public OTHER_DEPT_COUNT As Int32           '他科受診
	Public MED_COST_COUNT As Int32             '診療報酬件数
	Public HOUSEHOLDER_NM As String             '世帯主（2009年版）
	Public RELATION_CD As String                '世帯主との続柄（2009年版）
	Public TAKE_AMBULANCE_CHK As String         '救急車で来院（2009年版）
	Public PLAN_EMERGENCY_CD As String          '入院目的その他（2009年版）
	Public CLINICAL_TRIAL_CHK As String         '入院目的（2009年版）
	Public CNR_REG_COUNT As Int32              'がん登録資料用（2013年度版）
	Public CNR_REG_EXPECTED_COUNT As Int32     'がん登録資料作成結果
	Public SAME_DISEASE_LAST_HSP_DT As Date    '同一傷病で最後に入院していた日
	Public REMARKS As String                    '備考
	Public HSP_INFECTION_CHK As String           '入院_感染
	Public DISEASE_READMISSION_FLG As Int32    '再入院_疾患
	Public PATH_COUNT As Int32                 '病理件数（2013年度）
	Public PAST_JOB_CD As String                '過去の職業コード（2013年度）
	Public LIVE_TOGETHER_STATE_CD As String     '同居者の状態コード（2013年度）
	Public INTRODUCTION_CHK As String           '紹介の有無       （2013年度）
	Public TIME_OUT_FLG As Int32               '時間外フラグ	   （2014年度）
	Public DATA_CAPTURE_DT As Date             '資料とり込み日    （2017年度）
	Public NEW_REG_DT As Date                  '新規登録日
	Public LASTUPDUSER_CD As String          '最終更新ユーザーコード
	Public LASTUPD_DT As Date             '最終更新日時
End Class
