#Region "datLORRIRIA_HSP_OneRec"
''' <summary>
''' datLORRIRIA_HSPテーブルのレコード情報を格納するクラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class datLORRIRIA_HSP_OneRec
    '----- フィールドは全てpublic型です。 -----
    ''' <summary>
    ''' 患者NO
    ''' </summary>
    ''' <remarks></remarks>
    Public PATIENT_NO As String = Nothing

    ''' <summary>
    ''' 入院歴NO
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_HISTORY_NO As Integer = Nothing

    ''' <summary>
    ''' 病歴NO
    ''' </summary>
    ''' <remarks></remarks>
    Public BYOREKI_NO As String = Nothing

    ''' <summary>
    ''' 科コード
    ''' </summary>
    ''' <remarks></remarks>
    Public DEPT_CD As String = Nothing

    ''' <summary>
    ''' 病棟コード
    ''' </summary>
    ''' <remarks></remarks>
    Public WARD_CD As String = Nothing

    ''' <summary>
    ''' 医師コード
    ''' </summary>
    ''' <remarks></remarks>
    Public DOCTOR_CD As String = Nothing

    ''' <summary>
    ''' 入院経路コード
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_CNL_CD As String = Nothing

    ''' <summary>
    ''' 再入院種別
    ''' </summary>
    ''' <remarks>1:新患、2:再患</remarks>
    Public READMISSION_FLG As Integer = Nothing

    ''' <summary>
    ''' 入院目的コード
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_AIM_CD As String = Nothing

    ''' <summary>
    ''' 入院形態コード
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FORM_CD As String = Nothing

    ''' <summary>
    ''' 入院日
    ''' </summary>
    ''' <remarks>時刻は00:00:00固定</remarks>
    Public HSP_DT As Date = Nothing

    ''' <summary>
    ''' 入院時刻
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_TIME As String = Nothing

    ''' <summary>
    ''' 入院時年齢
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_AGE As Integer = Nothing

    ''' <summary>
    ''' 入院時月齢
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_MONTH_AGE As Integer = Nothing

    ''' <summary>
    ''' 入院時生活日数
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_DAY_AGE As Integer = Nothing

    ''' <summary>
    ''' 退院日
    ''' </summary>
    ''' <remarks>時刻は00:00:00固定</remarks>
    Public OUT_HSP_DT As Date = Nothing

    ''' <summary>
    ''' 退院時刻
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_TIME As String = Nothing

    ''' <summary>
    ''' 退院時年齢
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_AGE As Integer = Nothing

    ''' <summary>
    ''' 退院時月齢
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_MONTH_AGE As Integer = Nothing

    ''' <summary>
    ''' 退院時生活日数
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_DAY_AGE As Integer = Nothing

    ''' <summary>
    ''' 退院経路コード
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_CNL_CD As String = Nothing

    ''' <summary>
    ''' 退院転帰コード
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_OUTCOME_CD As String = Nothing

    ''' <summary>
    ''' 入院日数
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_DAYS As Integer = Nothing

    ''' <summary>
    ''' 途中科変更
    ''' </summary>
    ''' <remarks></remarks>
    Public CHANGE_DEPT_CHK As String = Nothing

    ''' <summary>
    ''' 病床確保
    ''' </summary>
    ''' <remarks></remarks>
    Public HOLD_DEPT_CHK As String = Nothing

    ''' <summary>
    ''' 救急車で搬入
    ''' </summary>
    ''' <remarks></remarks>
    Public TAKE_AMBULANCE_CHK As String = Nothing

    ''' <summary>
    ''' 計画入院緊急コード
    ''' </summary>
    ''' <remarks></remarks>
    Public PLAN_EMERGENCY_CD As String = Nothing

    ''' <summary>
    ''' 治験
    ''' </summary>
    ''' <remarks></remarks>
    Public CLINICAL_TRIAL_CHK As String = Nothing

    ''' <summary>
    ''' 最終入院自/他院区分
    ''' </summary>
    ''' <remarks>最終入院が自院・他院・この入院の区別</remarks>
    Public LAST_SELF_OTHER_HSP_DIV As String = Nothing

    ''' <summary>
    ''' 最終退院日
    ''' </summary>
    ''' <remarks></remarks>
    Public LAST_OUT_HSP_DT As Date = Nothing

    ''' <summary>
    ''' DPC番号
    ''' </summary>
    ''' <remarks></remarks>
    Public DPC_NO As String = Nothing

    ''' <summary>
    ''' 診療費用総計
    ''' </summary>
    ''' <remarks></remarks>
    Public TOTAL_MED_COST As Integer = Nothing

    ''' <summary>
    ''' レセプト助産所数
    ''' </summary>
    ''' <remarks></remarks>
    Public MED_COST_COUNT As Integer = Nothing

    ''' <summary>
    ''' 統計除外フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public EXCLUDE_STATISTICS_FLG As Integer = Nothing

    ''' <summary>
    ''' 同一疾患最終入院日
    ''' </summary>
    ''' <remarks></remarks>
    Public SAME_DISEASE_LAST_HSP_DT As Date = Nothing

    ''' <summary>
    ''' 備考
    ''' </summary>
    ''' <remarks></remarks>
    Public REMARKS As String = Nothing

    ''' <summary>
    ''' 入院時院内感染フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_INFECTION_CHK As String = Nothing

    ''' <summary>
    ''' 自由項目1
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM1 As String = Nothing

    ''' <summary>
    ''' 自由項目2
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM2 As String = Nothing

    ''' <summary>
    ''' 自由項目3
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM3 As String = Nothing

    ''' <summary>
    ''' 自由項目4
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM4 As String = Nothing

    ''' <summary>
    ''' 自由項目5
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM5 As String = Nothing

    ''' <summary>
    ''' 自由項目6
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM6 As String = Nothing

    ''' <summary>
    ''' 同一疾患再入院期間内フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public DISEASE_READMISSION_FLG As Integer = Nothing

    ''' <summary>
    ''' 身長
    ''' </summary>
    ''' <remarks></remarks>
    Public STATURE As Double = Nothing

    ''' <summary>
    ''' 体重
    ''' </summary>
    ''' <remarks></remarks>
    Public WEIGHT As Double = Nothing

    ''' <summary>
    ''' タイムアウトフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public TIME_OUT_FLG As Integer = Nothing

    ''' <summary>
    ''' データ取込日
    ''' </summary>
    ''' <remarks></remarks>
    Public DATA_CAPTURE_DT As Date = Nothing

    ''' <summary>
    ''' 新規登録日
    ''' </summary>
    ''' <remarks></remarks>
    Public NEW_REG_DT As Date = Nothing

    ''' <summary>
    ''' 紹介理由コード
    ''' </summary>
    ''' <remarks></remarks>
    Public INTRODUCED_CD As String = Nothing

    ''' <summary>
    ''' 紹介者名
    ''' </summary>
    ''' <remarks></remarks>
    Public INTRODUCED_NM As String = Nothing

    ''' <summary>
    ''' 紹介元担当者名
    ''' </summary>
    ''' <remarks></remarks>
    Public INTRODUCED_DOCTOR_NM As String = Nothing

    ''' <summary>
    ''' 紹介者備考
    ''' </summary>
    ''' <remarks></remarks>
    Public INTRODUCED_REMARKS As String = Nothing

    ''' <summary>
    ''' 逆紹介理由コード
    ''' </summary>
    ''' <remarks></remarks>
    Public REFERENCE_CD As String = Nothing

    ''' <summary>
    ''' 逆紹介者名
    ''' </summary>
    ''' <remarks></remarks>
    Public REFERENCE_NM As String = Nothing

    ''' <summary>
    ''' 逆紹介先担当者名
    ''' </summary>
    ''' <remarks></remarks>
    Public REFERENCE_DOCTOR_NM As String = Nothing

    ''' <summary>
    ''' 逆紹介備考
    ''' </summary>
    ''' <remarks></remarks>
    Public REFERENCE_REMARKS As String = Nothing

    ''' <summary>
    ''' 最終更新ユーザーコード
    ''' </summary>
    ''' <remarks></remarks>
    Public LASTUPDUSER_CD As String = Nothing

    ''' <summary>
    ''' 最終更新年月日(ORCAでは作成日時)
    ''' </summary>
    ''' <remarks></remarks>
    Public LASTUPD_DT As Date = Nothing

    ''' <summary>
    ''' コピー作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Copy() As datLORRIRIA_HSP_OneRec
        ' Every field is a String, Integer, Double or Date. Strings are immutable and the others
        ' are value types, so this field-by-field copy gives a record that shares nothing
        ' changeable with Me. Later edits to either side never show up in the other.
        Dim newCopy As New datLORRIRIA_HSP_OneRec

        With newCopy
            '---    入力値の複製    ---
            .PATIENT_NO = Me.PATIENT_NO
            ' HSP_HISTORY_NO together with PATIENT_NO is the pair that datLORRIRIA_HSP_KeyRec holds as
            ' the record key. Both must be copied for the copy to point at the same admission.
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .BYOREKI_NO = Me.BYOREKI_NO
            .DEPT_CD = Me.DEPT_CD
            .WARD_CD = Me.WARD_CD
            .DOCTOR_CD = Me.DOCTOR_CD
            .HSP_CNL_CD = Me.HSP_CNL_CD
            ' The remark lists 1 and 2 as the values. A record whose field was never set holds 0,
            ' because Integer = Nothing initialises to 0, and 0 is neither documented value. The
            ' copy passes 0 through as is.
            .READMISSION_FLG = Me.READMISSION_FLG
            .HSP_AIM_CD = Me.HSP_AIM_CD
            .HSP_FORM_CD = Me.HSP_FORM_CD
            ' Per the field remark, HSP_DT carries only the date, with the time part fixed at
            ' 00:00:00. The admission time is held separately as the string HSP_TIME, so both
            ' lines are needed to keep the full admission moment.
            .HSP_DT = Me.HSP_DT
            .HSP_TIME = Me.HSP_TIME
            .HSP_AGE = Me.HSP_AGE
            .HSP_MONTH_AGE = Me.HSP_MONTH_AGE
            .HSP_DAY_AGE = Me.HSP_DAY_AGE
            ' As with admission, OUT_HSP_DT holds only the date and OUT_HSP_TIME the time. A
            ' record never given a discharge date holds Date.MinValue (0001-01-01 00:00:00),
            ' because Date = Nothing initialises to that value. The copy carries it unchanged.
            .OUT_HSP_DT = Me.OUT_HSP_DT
            .OUT_HSP_TIME = Me.OUT_HSP_TIME
            .OUT_HSP_AGE = Me.OUT_HSP_AGE
            .OUT_HSP_MONTH_AGE = Me.OUT_HSP_MONTH_AGE
            .OUT_HSP_DAY_AGE = Me.OUT_HSP_DAY_AGE
            .OUT_HSP_CNL_CD = Me.OUT_HSP_CNL_CD
            .OUT_HSP_OUTCOME_CD = Me.OUT_HSP_OUTCOME_CD
            .HSP_DAYS = Me.HSP_DAYS
            .CHANGE_DEPT_CHK = Me.CHANGE_DEPT_CHK
            .HOLD_DEPT_CHK = Me.HOLD_DEPT_CHK
            .TAKE_AMBULANCE_CHK = Me.TAKE_AMBULANCE_CHK
            .PLAN_EMERGENCY_CD = Me.PLAN_EMERGENCY_CD
            .CLINICAL_TRIAL_CHK = Me.CLINICAL_TRIAL_CHK
            .LAST_SELF_OTHER_HSP_DIV = Me.LAST_SELF_OTHER_HSP_DIV
            ' LAST_OUT_HSP_DT, SAME_DISEASE_LAST_HSP_DT, DATA_CAPTURE_DT and NEW_REG_DT are also
            ' Date fields. Unset they read Date.MinValue, not an empty value, and the copy cannot
            ' tell the two apart.
            .LAST_OUT_HSP_DT = Me.LAST_OUT_HSP_DT
            .DPC_NO = Me.DPC_NO
            ' TOTAL_MED_COST is a 32-bit Integer, so it holds at most 2,147,483,647. The copy
            ' itself cannot overflow, since it only moves the value already stored.
            .TOTAL_MED_COST = Me.TOTAL_MED_COST
            .MED_COST_COUNT = Me.MED_COST_COUNT
            ' EXCLUDE_STATISTICS_FLG, DISEASE_READMISSION_FLG and TIME_OUT_FLG are Integers that
            ' start at 0. A copy of a fresh record therefore carries 0, not an unset marker.
            .EXCLUDE_STATISTICS_FLG = Me.EXCLUDE_STATISTICS_FLG
            .SAME_DISEASE_LAST_HSP_DT = Me.SAME_DISEASE_LAST_HSP_DT
            .REMARKS = Me.REMARKS
            .HSP_INFECTION_CHK = Me.HSP_INFECTION_CHK
            .HSP_FREEITEM1 = Me.HSP_FREEITEM1
            .HSP_FREEITEM2 = Me.HSP_FREEITEM2
            .HSP_FREEITEM3 = Me.HSP_FREEITEM3
            .HSP_FREEITEM4 = Me.HSP_FREEITEM4
            .HSP_FREEITEM5 = Me.HSP_FREEITEM5
            .HSP_FREEITEM6 = Me.HSP_FREEITEM6
            .DISEASE_READMISSION_FLG = Me.DISEASE_READMISSION_FLG
            ' STATURE and WEIGHT are Double and start at 0 when never set. Assignment copies the
            ' exact value, so no rounding happens here.
            .STATURE = Me.STATURE
            .WEIGHT = Me.WEIGHT
            .TIME_OUT_FLG = Me.TIME_OUT_FLG
            .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT
            .NEW_REG_DT = Me.NEW_REG_DT
            ' Here the last-update pair is copied before the referral fields, not in declaration
            ' order. Order has no effect, because each assignment reads only from Me. When
            ' checking this list against the declarations, match by name, not by position.
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT
            .INTRODUCED_CD = Me.INTRODUCED_CD
            .INTRODUCED_NM = Me.INTRODUCED_NM
            .INTRODUCED_DOCTOR_NM = Me.INTRODUCED_DOCTOR_NM
            .INTRODUCED_REMARKS = Me.INTRODUCED_REMARKS
            .REFERENCE_CD = Me.REFERENCE_CD
            .REFERENCE_NM = Me.REFERENCE_NM
            .REFERENCE_DOCTOR_NM = Me.REFERENCE_DOCTOR_NM
            .REFERENCE_REMARKS = Me.REFERENCE_REMARKS

        End With

        ' Me is not modified. The caller owns the new instance.
        Return newCopy
    End Function


End Class
#End Region
'==============================================================================
#Region "datLORRIRIA_HSP_PLUS_OneRec"
''' <summary>
''' datLORRIRIA_HSPテーブル(マスタコード毎のマスタ名称付き)を格納するクラス
''' </summary>
''' <remarks>主に一覧表示に使用</remarks>
Public NotInheritable Class datLORRIRIA_HSP_PLUS_OneRec
    '----- フィールドは全てpublic型です。 -----
    ''' <summary>
    ''' 患者NO
    ''' </summary>
    ''' <remarks></remarks>
    Public PATIENT_NO As String = Nothing

    ''' <summary>
    ''' 入院歴NO
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_HISTORY_NO As Integer = Nothing

    ''' <summary>
    ''' 病歴NO
    ''' </summary>
    ''' <remarks></remarks>
    Public BYOREKI_NO As String = Nothing

    ''' <summary>
    ''' 科コード
    ''' </summary>
    ''' <remarks></remarks>
    Public DEPT_CD As String = Nothing

    ''' <summary>
    ''' 病棟コード
    ''' </summary>
    ''' <remarks></remarks>
    Public WARD_CD As String = Nothing

    ''' <summary>
    ''' 医師コード
    ''' </summary>
    ''' <remarks></remarks>
    Public DOCTOR_CD As String = Nothing

    ''' <summary>
    ''' 入院経路コード
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_CNL_CD As String = Nothing

    ''' <summary>
    ''' 再入院種別
    ''' </summary>
    ''' <remarks>1:新患、2:再患</remarks>
    Public READMISSION_FLG As Integer = Nothing

    ''' <summary>
    ''' 入院目的コード
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_AIM_CD As String = Nothing

    ''' <summary>
    ''' 入院形態コード
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FORM_CD As String = Nothing

    ''' <summary>
    ''' 入院日
    ''' </summary>
    ''' <remarks>時刻は00:00:00固定</remarks>
    Public HSP_DT As Date = Nothing

    ''' <summary>
    ''' 入院時刻
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_TIME As String = Nothing

    ''' <summary>
    ''' 入院時年齢
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_AGE As Integer = Nothing

    ''' <summary>
    ''' 入院時月齢
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_MONTH_AGE As Integer = Nothing

    ''' <summary>
    ''' 入院時生活日数
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_DAY_AGE As Integer = Nothing

    ''' <summary>
    ''' 退院日
    ''' </summary>
    ''' <remarks>時刻は00:00:00固定</remarks>
    Public OUT_HSP_DT As Date = Nothing

    ''' <summary>
    ''' 退院時刻
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_TIME As String = Nothing

    ''' <summary>
    ''' 退院時年齢
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_AGE As Integer = Nothing

    ''' <summary>
    ''' 退院時月齢
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_MONTH_AGE As Integer = Nothing

    ''' <summary>
    ''' 退院時生活日数
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_DAY_AGE As Integer = Nothing

    ''' <summary>
    ''' 退院経路コード
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_CNL_CD As String = Nothing

    ''' <summary>
    ''' 退院転帰コード
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_OUTCOME_CD As String = Nothing

    ''' <summary>
    ''' 入院日数
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_DAYS As Integer = Nothing

    ''' <summary>
    ''' 途中科変更
    ''' </summary>
    ''' <remarks></remarks>
    Public CHANGE_DEPT_CHK As String = Nothing

    ''' <summary>
    ''' 病床確保
    ''' </summary>
    ''' <remarks></remarks>
    Public HOLD_DEPT_CHK As String = Nothing

    ''' <summary>
    ''' 救急車で搬入
    ''' </summary>
    ''' <remarks></remarks>
    Public TAKE_AMBULANCE_CHK As String = Nothing

    ''' <summary>
    ''' 計画入院緊急コード
    ''' </summary>
    ''' <remarks></remarks>
    Public PLAN_EMERGENCY_CD As String = Nothing

    ''' <summary>
    ''' 治験
    ''' </summary>
    ''' <remarks></remarks>
    Public CLINICAL_TRIAL_CHK As String = Nothing

    ''' <summary>
    ''' 最終入院自/他院区分
    ''' </summary>
    ''' <remarks>最終入院が自院・他院・この入院の区別</remarks>
    Public LAST_SELF_OTHER_HSP_DIV As String = Nothing

    ''' <summary>
    ''' 最終退院日
    ''' </summary>
    ''' <remarks></remarks>
    Public LAST_OUT_HSP_DT As Date = Nothing

    ''' <summary>
    ''' DPC番号
    ''' </summary>
    ''' <remarks></remarks>
    Public DPC_NO As String = Nothing

    ''' <summary>
    ''' 診療費用総計
    ''' </summary>
    ''' <remarks></remarks>
    Public TOTAL_MED_COST As Integer = Nothing

    ''' <summary>
    ''' レセプト助産所数
    ''' </summary>
    ''' <remarks></remarks>
    Public MED_COST_COUNT As Integer = Nothing

    ''' <summary>
    ''' 統計除外フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public EXCLUDE_STATISTICS_FLG As Integer = Nothing

    ''' <summary>
    ''' 同一疾患最終入院日
    ''' </summary>
    ''' <remarks></remarks>
    Public SAME_DISEASE_LAST_HSP_DT As Date = Nothing

    ''' <summary>
    ''' 備考
    ''' </summary>
    ''' <remarks></remarks>
    Public REMARKS As String = Nothing

    ''' <summary>
    ''' 入院時院内感染フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_INFECTION_CHK As String = Nothing

    ''' <summary>
    ''' 自由項目1
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM1 As String = Nothing

    ''' <summary>
    ''' 自由項目2
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM2 As String = Nothing

    ''' <summary>
    ''' 自由項目3
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM3 As String = Nothing

    ''' <summary>
    ''' 自由項目4
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM4 As String = Nothing

    ''' <summary>
    ''' 自由項目5
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM5 As String = Nothing

    ''' <summary>
    ''' 自由項目6
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FREEITEM6 As String = Nothing

    ''' <summary>
    ''' 同一疾患再入院期間内フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public DISEASE_READMISSION_FLG As Integer = Nothing

    ''' <summary>
    ''' 身長
    ''' </summary>
    ''' <remarks></remarks>
    Public STATURE As Double = Nothing

    ''' <summary>
    ''' 体重
    ''' </summary>
    ''' <remarks></remarks>
    Public WEIGHT As Double = Nothing

    ''' <summary>
    ''' タイムアウトフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public TIME_OUT_FLG As Integer = Nothing

    ''' <summary>
    ''' データ取込日
    ''' </summary>
    ''' <remarks></remarks>
    Public DATA_CAPTURE_DT As Date = Nothing

    ''' <summary>
    ''' 新規登録日
    ''' </summary>
    ''' <remarks></remarks>
    Public NEW_REG_DT As Date = Nothing

    ''' <summary>
    ''' 紹介理由コード
    ''' </summary>
    ''' <remarks></remarks>
    Public INTRODUCED_CD As String = Nothing

    ''' <summary>
    ''' 紹介者名
    ''' </summary>
    ''' <remarks></remarks>
    Public INTRODUCED_NM As String = Nothing

    ''' <summary>
    ''' 紹介元担当者名
    ''' </summary>
    ''' <remarks></remarks>
    Public INTRODUCED_DOCTOR_NM As String = Nothing

    ''' <summary>
    ''' 紹介者備考
    ''' </summary>
    ''' <remarks></remarks>
    Public INTRODUCED_REMARKS As String = Nothing

    ''' <summary>
    ''' 逆紹介理由コード
    ''' </summary>
    ''' <remarks></remarks>
    Public REFERENCE_CD As String = Nothing

    ''' <summary>
    ''' 逆紹介者名
    ''' </summary>
    ''' <remarks></remarks>
    Public REFERENCE_NM As String = Nothing

    ''' <summary>
    ''' 逆紹介先担当者名
    ''' </summary>
    ''' <remarks></remarks>
    Public REFERENCE_DOCTOR_NM As String = Nothing

    ''' <summary>
    ''' 逆紹介備考
    ''' </summary>
    ''' <remarks></remarks>
    Public REFERENCE_REMARKS As String = Nothing

    ''' <summary>
    ''' 最終更新ユーザーコード
    ''' </summary>
    ''' <remarks></remarks>
    Public LASTUPDUSER_CD As String = Nothing

    ''' <summary>
    ''' 最終更新年月日(ORCAでは作成日時)
    ''' </summary>
    ''' <remarks></remarks>
    Public LASTUPD_DT As Date = Nothing

    ''' <summary>
    ''' 科名
    ''' </summary>
    ''' <remarks></remarks>
    Public DEPT_NM As String = Nothing

    ''' <summary>
    ''' 科略称
    ''' </summary>
    ''' <remarks></remarks>
    Public DEPT_RNM As String = Nothing

    ''' <summary>
    ''' 病棟名
    ''' </summary>
    ''' <remarks></remarks>
    Public WARD_NM As String = Nothing

    ''' <summary>
    ''' 病棟略称
    ''' </summary>
    ''' <remarks></remarks>
    Public WARD_RNM As String = Nothing

    ''' <summary>
    ''' 入院経路名(入院/外来)
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_CNL_NM As String = Nothing

    ''' <summary>
    ''' 入院経路略称(入院/外来)
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_CNL_RNM As String = Nothing

    ''' <summary>
    ''' 入院経路固定コード(入院/外来)
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_CNL_FIXED_CD As String = Nothing

    ''' <summary>
    ''' 入院目的名
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_AIM_NM As String = Nothing

    ''' <summary>
    ''' 入院目的略称
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_AIM_RNM As String = Nothing

    ''' <summary>
    ''' 入院目的固定コード
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_AIM_FIXED_CD As String = Nothing

    ''' <summary>
    ''' 入院形態名
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FORM_NM As String = Nothing

    ''' <summary>
    ''' 入院形態略称
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FORM_RNM As String = Nothing

    ''' <summary>
    ''' 入院形態固定コード
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FORM_FIXED_CD As String = Nothing

    ''' <summary>
    ''' 退院経路名
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_CNL_NM As String = Nothing

    ''' <summary>
    ''' 退院経路略称
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_CNL_RNM As String = Nothing

    ''' <summary>
    ''' 退院経路固定コード
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_CNL_FIXED_CD As String = Nothing

    ''' <summary>
    ''' 退院転帰名
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_OUTCOME_NM As String = Nothing

    ''' <summary>
    ''' 退院転帰略称
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_OUTCOME_RNM As String = Nothing

    ''' <summary>
    ''' 退院転帰固定コード
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_OUTCOME_FIXED_CD As String = Nothing

    ''' <summary>
    ''' 医師名
    ''' </summary>
    ''' <remarks></remarks>
    Public DOCTOR_NM As String = Nothing

    ''' <summary>
    ''' 途中科変更(単一コード名)
    ''' </summary>
    ''' <remarks></remarks>
    Public CHANGE_DEPT_CHK_NM As String = Nothing

    ''' <summary>
    ''' 病床確保(単一コード名)
    ''' </summary>
    ''' <remarks></remarks>
    Public HOLD_DEPT_CHK_NM As String = Nothing

    ''' <summary>
    ''' 計画入院緊急名
    ''' </summary>
    ''' <remarks></remarks>
    Public PLAN_EMERGENCY_NM As String = Nothing

    ''' <summary>
    ''' 救急車で搬入(単一コード名)
    ''' </summary>
    ''' <remarks></remarks>
    Public TAKE_AMBULANCE_CHK_NM As String = Nothing

    ''' <summary>
    ''' 治験(単一コード名)
    ''' </summary>
    ''' <remarks></remarks>
    Public CLINICAL_TRIAL_CHK_NM As String = Nothing

    ''' <summary>
    ''' 最終入院自/他院区分(単一コード名)
    ''' </summary>
    ''' <remarks></remarks>
    Public LAST_SELF_OTHER_HSP_DIV_NM As String = Nothing

    ''' <summary>
    ''' 入院時院内感染フラグ(単一コード名)
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_INFECTION_CHK_NM As String = Nothing

    ''' <summary>
    ''' コピー作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Copy() As datLORRIRIA_HSP_PLUS_OneRec
        ' Copies the same base fields as datLORRIRIA_HSP_OneRec.Copy, then the master-name fields. A
        ' field added to the base record has to be added in three places: datLORRIRIA_HSP_OneRec.Copy,
        ' this Copy, and OrgCopy. If one is missed, that copy silently holds the field's default
        ' instead of the source value.
        Dim newCopy As New datLORRIRIA_HSP_PLUS_OneRec

        With newCopy
            '---    入力値の複製    ---
            .PATIENT_NO = Me.PATIENT_NO
            ' PATIENT_NO and HSP_HISTORY_NO together make up the key that datLORRIRIA_HSP_KeyRec holds.
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .BYOREKI_NO = Me.BYOREKI_NO
            .DEPT_CD = Me.DEPT_CD
            .WARD_CD = Me.WARD_CD
            .DOCTOR_CD = Me.DOCTOR_CD
            .HSP_CNL_CD = Me.HSP_CNL_CD
            .READMISSION_FLG = Me.READMISSION_FLG
            .HSP_AIM_CD = Me.HSP_AIM_CD
            .HSP_FORM_CD = Me.HSP_FORM_CD
            .HSP_DT = Me.HSP_DT
            .HSP_TIME = Me.HSP_TIME
            .HSP_AGE = Me.HSP_AGE
            .HSP_MONTH_AGE = Me.HSP_MONTH_AGE
            .HSP_DAY_AGE = Me.HSP_DAY_AGE
            .OUT_HSP_DT = Me.OUT_HSP_DT
            .OUT_HSP_TIME = Me.OUT_HSP_TIME
            .OUT_HSP_AGE = Me.OUT_HSP_AGE
            .OUT_HSP_MONTH_AGE = Me.OUT_HSP_MONTH_AGE
            .OUT_HSP_DAY_AGE = Me.OUT_HSP_DAY_AGE
            .OUT_HSP_CNL_CD = Me.OUT_HSP_CNL_CD
            .OUT_HSP_OUTCOME_CD = Me.OUT_HSP_OUTCOME_CD
            .HSP_DAYS = Me.HSP_DAYS
            .CHANGE_DEPT_CHK = Me.CHANGE_DEPT_CHK
            .HOLD_DEPT_CHK = Me.HOLD_DEPT_CHK
            .TAKE_AMBULANCE_CHK = Me.TAKE_AMBULANCE_CHK
            .PLAN_EMERGENCY_CD = Me.PLAN_EMERGENCY_CD
            .CLINICAL_TRIAL_CHK = Me.CLINICAL_TRIAL_CHK
            .LAST_SELF_OTHER_HSP_DIV = Me.LAST_SELF_OTHER_HSP_DIV
            .LAST_OUT_HSP_DT = Me.LAST_OUT_HSP_DT
            .DPC_NO = Me.DPC_NO
            .TOTAL_MED_COST = Me.TOTAL_MED_COST
            .MED_COST_COUNT = Me.MED_COST_COUNT
            .EXCLUDE_STATISTICS_FLG = Me.EXCLUDE_STATISTICS_FLG
            .SAME_DISEASE_LAST_HSP_DT = Me.SAME_DISEASE_LAST_HSP_DT
            .REMARKS = Me.REMARKS
            .HSP_INFECTION_CHK = Me.HSP_INFECTION_CHK
            .HSP_FREEITEM1 = Me.HSP_FREEITEM1
            .HSP_FREEITEM2 = Me.HSP_FREEITEM2
            .HSP_FREEITEM3 = Me.HSP_FREEITEM3
            .HSP_FREEITEM4 = Me.HSP_FREEITEM4
            .HSP_FREEITEM5 = Me.HSP_FREEITEM5
            .HSP_FREEITEM6 = Me.HSP_FREEITEM6
            .DISEASE_READMISSION_FLG = Me.DISEASE_READMISSION_FLG
            .STATURE = Me.STATURE
            .WEIGHT = Me.WEIGHT
            .TIME_OUT_FLG = Me.TIME_OUT_FLG
            .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT
            .NEW_REG_DT = Me.NEW_REG_DT
            .INTRODUCED_CD = Me.INTRODUCED_CD
            .INTRODUCED_NM = Me.INTRODUCED_NM
            .INTRODUCED_DOCTOR_NM = Me.INTRODUCED_DOCTOR_NM
            .INTRODUCED_REMARKS = Me.INTRODUCED_REMARKS
            .REFERENCE_CD = Me.REFERENCE_CD
            .REFERENCE_NM = Me.REFERENCE_NM
            .REFERENCE_DOCTOR_NM = Me.REFERENCE_DOCTOR_NM
            .REFERENCE_REMARKS = Me.REFERENCE_REMARKS
            ' The last-update pair comes after the referral fields here, unlike
            ' datLORRIRIA_HSP_OneRec.Copy. Compare the two lists by name.
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT

            ' These names, abbreviations and fixed codes exist only on the list record and have no
            ' column in datLORRIRIA_HSP_OneRec. OrgCopy drops them, so they survive only through this
            ' Copy.
            .DEPT_NM = Me.DEPT_NM
            .DEPT_RNM = Me.DEPT_RNM
            .WARD_NM = Me.WARD_NM
            .WARD_RNM = Me.WARD_RNM
            .HSP_CNL_NM = Me.HSP_CNL_NM
            .HSP_CNL_RNM = Me.HSP_CNL_RNM
            ' HSP_CNL_FIXED_CD and the other fixed-code fields are separate from the code fields
            ' such as HSP_CNL_CD, and both are copied. Changing one on the copy does not update
            ' the other.
            .HSP_CNL_FIXED_CD = Me.HSP_CNL_FIXED_CD
            .HSP_AIM_NM = Me.HSP_AIM_NM
            .HSP_AIM_RNM = Me.HSP_AIM_RNM
            .HSP_AIM_FIXED_CD = Me.HSP_AIM_FIXED_CD
            .HSP_FORM_NM = Me.HSP_FORM_NM
            .HSP_FORM_RNM = Me.HSP_FORM_RNM
            .HSP_FORM_FIXED_CD = Me.HSP_FORM_FIXED_CD
            .OUT_HSP_CNL_NM = Me.OUT_HSP_CNL_NM
            .OUT_HSP_CNL_RNM = Me.OUT_HSP_CNL_RNM
            .OUT_HSP_CNL_FIXED_CD = Me.OUT_HSP_CNL_FIXED_CD
            .OUT_HSP_OUTCOME_NM = Me.OUT_HSP_OUTCOME_NM
            .OUT_HSP_OUTCOME_RNM = Me.OUT_HSP_OUTCOME_RNM
            .OUT_HSP_OUTCOME_FIXED_CD = Me.OUT_HSP_OUTCOME_FIXED_CD
            ' DOCTOR_NM is copied alongside DOCTOR_CD. Changing DOCTOR_CD on the copy leaves this
            ' name as it was.
            .DOCTOR_NM = Me.DOCTOR_NM
            .CHANGE_DEPT_CHK_NM = Me.CHANGE_DEPT_CHK_NM
            .HOLD_DEPT_CHK_NM = Me.HOLD_DEPT_CHK_NM
            .PLAN_EMERGENCY_NM = Me.PLAN_EMERGENCY_NM
            .TAKE_AMBULANCE_CHK_NM = Me.TAKE_AMBULANCE_CHK_NM
            .CLINICAL_TRIAL_CHK_NM = Me.CLINICAL_TRIAL_CHK_NM
            .LAST_SELF_OTHER_HSP_DIV_NM = Me.LAST_SELF_OTHER_HSP_DIV_NM
            .HSP_INFECTION_CHK_NM = Me.HSP_INFECTION_CHK_NM

        End With

        ' Me is not modified. The new instance, master names included, belongs to the caller.
        Return newCopy
    End Function

    ''' <summary>
    ''' コピー作成(マスタ名称をコピー先にコピーしない) ※編集用
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function OrgCopy() As datLORRIRIA_HSP_OneRec
        ' Returns the base record type, not datLORRIRIA_HSP_PLUS_OneRec. Only the columns that
        ' datLORRIRIA_HSP_OneRec declares carry over. Every master name, abbreviation and fixed-code
        ' field (DEPT_NM through HSP_INFECTION_CHK_NM) is dropped. A change made to one of those
        ' display fields on this object never reaches the returned record; only the code fields
        ' do.
        Dim newCopy As New datLORRIRIA_HSP_OneRec

        With newCopy
            '---    入力値の複製    ---
            .PATIENT_NO = Me.PATIENT_NO
            ' The key pair carries over, so the edit record still refers to the same admission as
            ' this list row.
            .HSP_HISTORY_NO = Me.HSP_HISTORY_NO
            .BYOREKI_NO = Me.BYOREKI_NO
            .DEPT_CD = Me.DEPT_CD
            .WARD_CD = Me.WARD_CD
            .DOCTOR_CD = Me.DOCTOR_CD
            .HSP_CNL_CD = Me.HSP_CNL_CD
            .READMISSION_FLG = Me.READMISSION_FLG
            .HSP_AIM_CD = Me.HSP_AIM_CD
            .HSP_FORM_CD = Me.HSP_FORM_CD
            .HSP_DT = Me.HSP_DT
            .HSP_TIME = Me.HSP_TIME
            .HSP_AGE = Me.HSP_AGE
            .HSP_MONTH_AGE = Me.HSP_MONTH_AGE
            .HSP_DAY_AGE = Me.HSP_DAY_AGE
            .OUT_HSP_DT = Me.OUT_HSP_DT
            .OUT_HSP_TIME = Me.OUT_HSP_TIME
            .OUT_HSP_AGE = Me.OUT_HSP_AGE
            .OUT_HSP_MONTH_AGE = Me.OUT_HSP_MONTH_AGE
            .OUT_HSP_DAY_AGE = Me.OUT_HSP_DAY_AGE
            .OUT_HSP_CNL_CD = Me.OUT_HSP_CNL_CD
            .OUT_HSP_OUTCOME_CD = Me.OUT_HSP_OUTCOME_CD
            .HSP_DAYS = Me.HSP_DAYS
            .CHANGE_DEPT_CHK = Me.CHANGE_DEPT_CHK
            .HOLD_DEPT_CHK = Me.HOLD_DEPT_CHK
            .TAKE_AMBULANCE_CHK = Me.TAKE_AMBULANCE_CHK
            .PLAN_EMERGENCY_CD = Me.PLAN_EMERGENCY_CD
            .CLINICAL_TRIAL_CHK = Me.CLINICAL_TRIAL_CHK
            .LAST_SELF_OTHER_HSP_DIV = Me.LAST_SELF_OTHER_HSP_DIV
            .LAST_OUT_HSP_DT = Me.LAST_OUT_HSP_DT
            .DPC_NO = Me.DPC_NO
            .TOTAL_MED_COST = Me.TOTAL_MED_COST
            .MED_COST_COUNT = Me.MED_COST_COUNT
            .EXCLUDE_STATISTICS_FLG = Me.EXCLUDE_STATISTICS_FLG
            .SAME_DISEASE_LAST_HSP_DT = Me.SAME_DISEASE_LAST_HSP_DT
            .REMARKS = Me.REMARKS
            .HSP_INFECTION_CHK = Me.HSP_INFECTION_CHK
            .HSP_FREEITEM1 = Me.HSP_FREEITEM1
            .HSP_FREEITEM2 = Me.HSP_FREEITEM2
            .HSP_FREEITEM3 = Me.HSP_FREEITEM3
            .HSP_FREEITEM4 = Me.HSP_FREEITEM4
            .HSP_FREEITEM5 = Me.HSP_FREEITEM5
            .HSP_FREEITEM6 = Me.HSP_FREEITEM6
            .DISEASE_READMISSION_FLG = Me.DISEASE_READMISSION_FLG
            .STATURE = Me.STATURE
            .WEIGHT = Me.WEIGHT
            .TIME_OUT_FLG = Me.TIME_OUT_FLG
            .DATA_CAPTURE_DT = Me.DATA_CAPTURE_DT
            .NEW_REG_DT = Me.NEW_REG_DT
            .INTRODUCED_CD = Me.INTRODUCED_CD
            .INTRODUCED_NM = Me.INTRODUCED_NM
            .INTRODUCED_DOCTOR_NM = Me.INTRODUCED_DOCTOR_NM
            .INTRODUCED_REMARKS = Me.INTRODUCED_REMARKS
            .REFERENCE_CD = Me.REFERENCE_CD
            .REFERENCE_NM = Me.REFERENCE_NM
            .REFERENCE_DOCTOR_NM = Me.REFERENCE_DOCTOR_NM
            .REFERENCE_REMARKS = Me.REFERENCE_REMARKS
            ' The last-update user and date carry over unchanged. The returned record still holds
            ' the source's stamp until something else sets a new one.
            .LASTUPDUSER_CD = Me.LASTUPDUSER_CD
            .LASTUPD_DT = Me.LASTUPD_DT

        End With

        ' The returned record is a new object. Editing it leaves this list record, and what is
        ' shown from it, unchanged.
        Return newCopy
    End Function

End Class
#End Region
'==============================================================================
#Region "datLORRIRIA_HSP_KeyRecクラス"
''' <summary>
''' datLORRIRIA_HSPキー情報を格納するクラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class datLORRIRIA_HSP_KeyRec
    '----- フィールドは全てpublic型です。 -----
    ''' <summary>
    ''' 患者NO
    ''' </summary>
    ''' <remarks></remarks>
    Public PATIENT_NO As String = Nothing

    ''' <summary>
    ''' 入院歴NO
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_HISTORY_NO As Integer = Nothing
End Class
#End Region
