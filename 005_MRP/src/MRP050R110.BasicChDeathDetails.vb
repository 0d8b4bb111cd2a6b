' Builds the text detail lines of one report for three sections: basic patient data, department
' (admission) history and death data. Each routine reads its rows through getDetailData, starts a
' record per row with InitDetail, and joins label/value fragments from getStrData into bufData.
' Each finished line goes to the record's DETAILS list through addDetail, and the record is stored
' with setDetailData. The shared flag pPrivacy decides whether contact and address fields show
' their real values or asterisks. The history routine also reads an infection master and saves a
' second record, item number 99, for every row.
Imports TELREMEX

Partial Public Class MRP050R110
    Inherits MRP050R000

#Region " 明細データ編集（基本情報） "
    ''' <summary>
    ''' 明細データ編集（基本情報）
    ''' </summary>
    ''' <param name="db">
    ''' [IN]データベース
    ''' </param>
    Private Sub setDetail_Basic(ByVal db As clsDB)
        ' Debug-level log entry marking the start of the basic-information pass.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setDetail_Basic", "診療情報管理", CST_LOG_CLASS, "明細データ編集（基本情報）START")

        ' *****************************************************************************************
        ' 注意：使用しない項目については改行で処理
        ' *****************************************************************************************
        Dim data As datMRP050R110 = Nothing
        ' Starts as Nothing, which VB string concatenation treats as an empty string, so the first
        ' &= needs no initialisation.
        Dim bufData As String = Nothing
        ' Errors are rethrown unchanged; the Try exists only so the Finally block runs.
        Try
            ' The Using block disposes the result table however the loop ends; each row produces
            ' one saved record.
            Using dt As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_BASIC)
                ' data is Nothing until InitDetail runs, and the With block below dereferences it,
                ' so InitDetail has to supply the record for every row before any line is added.
                For Each dr As DataRow In dt.Rows
                    'データ初期化
                    InitDetail(data, dr, ENUM_DPC_DETAIL_SQL.UPD_BASIC)

                    ' Title lines pass 0 as addDetail's numeric argument and content lines pass 2;
                    ' that split holds across all three routines.
                    With data
                        '見出しセット
                        Call addDetail(.DETAILS, CST_TITLE_BASIC, 0, True)
                        '血液型・Rh型
                        If String.IsNullOrEmpty(dr("BLOODTYPE_NM").ToString) Then
                            'クリア
                            bufData &= String.Format(CST_BLOODTYPE, Space(7), Nothing)
                        Else
                            '血液型
                            bufData &= String.Format(CST_BLOODTYPE, dr("BLOODTYPE_NM").ToString(), dr("RH_NM").ToString())
                        End If
                        ' The first content line joins blood type with Rh, the patient name, the
                        ' transfusion flag and the nationality. An empty blood-type name fills the
                        ' blood-type slot with seven spaces and leaves the Rh slot as Nothing
                        ' rather than printing the Rh value alone.
                        bufData &= getStrData(CST_RELATION_PATIENT, dr("PATIENT_NM").ToString, ENUM_SPACE_SIZE.WIDE, 10)
                        bufData &= getStrData(CST_BLOOD_TRAN, dr("BLOOD_TRAN_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 2)
                        bufData &= getStrData(CST_NATIONALITY, dr("NATIONALITY_RNM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' addDetail is called even when every fragment in the buffer is empty, so
                        ' each section keeps the same number of addDetail calls per row.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '居住地住所
                        If String.IsNullOrEmpty(dr("PREFECTURE_NM").ToString) AndAlso String.IsNullOrEmpty(dr("DOMICILE_ADDRESS").ToString) Then
                        Else
                            ' When pPrivacy is set, the real prefecture and address are printed
                            ' through CST_DOMICILE_ADDRESS with no separate label. Otherwise a
                            ' different label, CST_DOMICILE_ADDRESS_PRIVACY, is printed with
                            ' asterisks.
                            If pPrivacy Then
                                bufData &= getStrData(Nothing, String.Format(CST_DOMICILE_ADDRESS, dr("PREFECTURE_NM").ToString, dr("DOMICILE_ADDRESS").ToString), ENUM_SPACE_SIZE.WIDE, 0)
                            Else
                                ' This branch is reached only when at least one of prefecture or
                                ' address has a value, because the outer If has an empty Then part
                                ' for the case where both are empty.
                                bufData &= getStrData(CST_DOMICILE_ADDRESS_PRIVACY, "*****", ENUM_SPACE_SIZE.WIDE, 0)
                            End If
                        End If
                        ' This call still runs when both address columns were empty and nothing
                        ' was appended.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        'コメント
                        bufData &= getStrData("コメント[{0}]", dr("REMARKS").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' REMARKS is printed under a literal "コメント" label rather than a constant.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '連絡先氏名
                        '*****************************************************************************************************************************************
                        '2016/07/06 マスキング処理 START↓
                        If pPrivacy Then
                            ' With pPrivacy set, the contact name is always passed to getStrData,
                            ' even when empty. In the masked branch the label appears only when
                            ' the source column has a value, and the name is then replaced by
                            ' fixed full-width asterisks.
                            bufData &= getStrData(CST_CONTACT_PATIENT_NM, dr("CONTACT_PATIENT_NM").ToString, ENUM_SPACE_SIZE.WIDE, 10)
                        Else
                            If Not String.IsNullOrEmpty(dr("CONTACT_PATIENT_NM").ToString) Then
                                bufData &= getStrData(CST_CONTACT_PATIENT_NM, "＊＊　＊＊＊", ENUM_SPACE_SIZE.WIDE, 0)
                            End If
                        End If
                        '2016/07/06 マスキング処理 END↑
                        '*****************************************************************************************************************************************
                        '連絡先-続柄
                        bufData &= getStrData(CST_CONTACT_RELATION, dr("RELATION_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' The relation of the contact is never masked and is appended after either
                        ' branch of the name check.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '*****************************************************************************************************************************************
                        '2016/07/06 マスキング処理 START↓
                        If pPrivacy Then
                            '連絡先-郵便番号
                            bufData &= getStrData(CST_CONTACT_ZIP_CD, cnvZipCd(dr("CONTACT_ZIP_CD").ToString), ENUM_SPACE_SIZE.WIDE, 8)
                            '連絡先-電話番号
                            bufData &= getStrData(CST_CONTACT_TELNUMBER, dr("CONTACT_TELNUMBER").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        Else
                            '連絡先-郵便番号
                            If Not String.IsNullOrEmpty(dr("CONTACT_ZIP_CD").ToString) Then
                                ' Masked ZIP code and phone are each emitted only when their
                                ' source column is non-empty, so an empty column adds nothing
                                ' here. The unmasked branch formats the ZIP code with cnvZipCd
                                ' first.
                                bufData &= getStrData(CST_CONTACT_ZIP_CD, "*****", ENUM_SPACE_SIZE.WIDE, 0)
                            End If
                            '連絡先-電話番号
                            If Not String.IsNullOrEmpty(dr("CONTACT_TELNUMBER").ToString) Then
                                bufData &= getStrData(CST_CONTACT_TELNUMBER, "*****", ENUM_SPACE_SIZE.WIDE, 0)
                            End If
                        End If
                        ' One line holds the contact ZIP code and phone number, whichever branch
                        ' produced them.
                        Call addDetail(.DETAILS, bufData, 2, True)


                        '連絡先-住所
                        If pPrivacy Then
                            ' The contact address is shown in full only under pPrivacy, and masked
                            ' otherwise when a value exists.
                            bufData &= getStrData(CST_CONTACT_ADDRESS, dr("CONTACT_ADDRESS").ToString, ENUM_SPACE_SIZE.WIDE, 40)
                        Else
                            If Not String.IsNullOrEmpty(dr("CONTACT_ADDRESS").ToString) Then
                                bufData &= getStrData(CST_CONTACT_ADDRESS, "*****", ENUM_SPACE_SIZE.WIDE, 0)
                            End If
                        End If
                        '2016/07/06 マスキング処理 END↑
                        '*****************************************************************************************************************************************
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '喫煙
                        bufData &= getStrData(CST_SMOKING_CHK, dr("SMOKING_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 10)
                        '喫煙-開始年齢
                        bufData &= getStrData(CST_SMOKING_START_AGE, dr("SMOKING_START_AGE").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '喫煙-終了年齢
                        bufData &= getStrData(CST_SMOKING_END_AGE, dr("SMOKING_END_AGE").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '喫煙-本数/日
                        bufData &= getStrData(CST_SMOKING_COUNT, dr("SMOKING_COUNT").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '喫煙-年数
                        bufData &= getStrData(CST_SMOKING_AGE, dr("SMOKING_AGE").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' One line holds the smoking flag, start age, end age, cigarettes per day
                        ' and years smoked, taken from the row as text.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '飲酒
                        bufData &= getStrData(CST_DRINKING_CHK, dr("DRINKING_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 2)
                        ' The drinking flag gets a line of its own.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '女性のみ
                        If dr("GENDER_CD") = clsConst.Enum_Gender.Woman Then
                            '妊娠
                            bufData &= getStrData(CST_PREGNANCY_CHK, dr("PREGNANCY_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 2)
                            '妊娠回数
                            bufData &= getStrData(CST_PREGNANCY_COUNT, dr("PREGNANCY_COUNT").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                            '流産
                            bufData &= getStrData(CST_CB_CHK, dr("CB_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                            '流産回数
                            bufData &= getStrData(CST_CB_COUNT, dr("CB_COUNT").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                            '初経年齢
                            bufData &= getStrData(CST_MENARCHE_AGE, dr("MENARCHE_AGE").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                            '閉経年齢
                            bufData &= getStrData(CST_MENOPAUSE_AGE, dr("MENOPAUSE_AGE").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                            ' The pregnancy, miscarriage, menarche and menopause line is built and
                            ' added only when GENDER_CD equals clsConst.Enum_Gender.Woman. For any
                            ' other code no line is added, so the record has one fewer detail
                            ' line.
                            Call addDetail(.DETAILS, bufData, 2, True)
                        End If

                        '直近2年診療区分、初診日
                        bufData &= getStrData(CST_FIRSTHSPVST_DT, dr("FIRSTHSPVST_DT").ToString, ENUM_SPACE_SIZE.WIDE, 10)
                        '直近2年診療区分、再診日
                        bufData &= getStrData(CST_LASTHSPVST_DT, dr("LASTHSPVST_DT").ToString, ENUM_SPACE_SIZE.WIDE, 10)
                        '直近2年診療区分、科
                        bufData &= getStrData(CST_LASTDEPT_CD, dr("DEPT_NM").ToString, ENUM_SPACE_SIZE.WIDE, 10)


                        '*****************************************************************************************************************************************
                        '2016/08/01 余白追加・脱院日追加 START↓

                        '脱院日、脱院日時 
                        bufData &= getStrData(CST_LASTLEFTHSP_DT, dr("LASTLEFTHSP_DT").ToString, ENUM_SPACE_SIZE.WIDE, 10)

                        '*****************************************************************************************************************************************
                        '2016/10/13 あるフォームが出力されず、エラーとなる場合がある START↓
                        Call addDetail(.DETAILS, bufData, 2, True)
                        '2016/10/13 あるフォームが出力されず、エラーとなる場合がある END↑
                        '*****************************************************************************************************************************************
                        '2016/08/01 余白追加・脱院日追加 END↑
                        '*****************************************************************************************************************************************
                    End With

                    ' The record for this row is stored only after all its lines are in DETAILS;
                    ' the next row then starts again with InitDetail.
                    Call setDetailData(db, data)
                Next
            End Using

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace of the failure.
            Throw
        Finally
            ' The record reference is released whether or not the loop completed.
            data = Nothing
        End Try
    End Sub
#End Region

#Region " 明細データ編集（科歴情報）"
    ''' <summary>
    ''' 明細データ編集（科歴情報）
    ''' </summary>
    ''' <param name="db">
    ''' [IN]データベース
    ''' </param>
    Private Sub setDetail_Ch(ByVal db As clsDB)
        ' Debug-level log entry marking the start of the department-history pass.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setDetail_Ch", "診療情報管理", CST_LOG_CLASS, "明細データ編集（科歴情報）START")

        ' *****************************************************************************************
        ' 注意：使用しない項目については改行で処理
        ' *****************************************************************************************
        Dim data As datMRP050R110 = Nothing
        Dim bufData As String = Nothing
        ' Collects bracketed fragments for one multi-value field (insurance, infections,
        ' allergies) before they are wrapped as one labelled item.
        Dim bufGroupData As String = Nothing

        Try
            ' Two tables are held for the whole loop: the history rows and the infection master
            ' read with getMstData. The master decides which INFECTION_FLG_NM columns are examined
            ' for each row.
            Using dt As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_CH), infectMst As DataTable = getMstData(db, ENUM_DPC_DETAIL_SQL.UPD_CH, True)
                ' Each history row produces two saved records: the history lines, and then a
                ' registration-status record.
                For Each dr As DataRow In dt.Rows
                    'データ初期化
                    InitDetail(data, dr, ENUM_DPC_DETAIL_SQL.UPD_CH)
                    '主DPC数
                    data.MAIN_DPM_FLG = CInt(dr("MAIN_DPM_FLG"))

                    ' MAIN_DPM_FLG is copied onto the record before any lines are added, using
                    ' CInt on the row value.
                    With data
                        '見出しセット
                        Call addDetail(.DETAILS, CST_TITLE_CH, 0, True)

                        '*****************************************************************************************************************************************
                        '2016/07/06 マスキング処理 START↓
                        If pPrivacy Then
                            ' The patient's own ZIP code and phone are masked by the same rule as
                            ' the contact fields in the basic section.
                            bufData &= getStrData(CST_ZIP_CD, cnvZipCd(dr("ZIP_CD").ToString), ENUM_SPACE_SIZE.WIDE, 8)
                            bufData &= getStrData(CST_TELNUMBER, dr("TELNUMBER").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        Else
                            '郵便番号
                            If Not String.IsNullOrEmpty(dr("ZIP_CD").ToString) Then
                                ' The masked form appears only when a value exists, so an empty
                                ' ZIP code adds no label at all.
                                bufData &= getStrData(CST_ZIP_CD, "*****", ENUM_SPACE_SIZE.WIDE, 0)
                            End If
                            '電話番号
                            If Not String.IsNullOrEmpty(dr("TELNUMBER").ToString) Then
                                bufData &= getStrData(CST_TELNUMBER, "*****", ENUM_SPACE_SIZE.WIDE, 0)
                            End If
                        End If
                        '2016/07/06 マスキング処理 END↑
                        '*****************************************************************************************************************************************

                        '地区
                        bufData &= getStrData(CST_AREA_NM, dr("AREA_NM").ToString, ENUM_SPACE_SIZE.WIDE, 10)
                        '世帯主
                        bufData &= getStrData(CST_HOUSEHOLDER_NM, dr("HOUSEHOLDER_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '世帯主-続柄
                        bufData &= getStrData(CST_RELATION_NM, dr("RELATION_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' Area, householder and the householder's relation are never masked and
                        ' share the line with ZIP code and phone.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '*****************************************************************************************************************************************
                        '2016/07/06 マスキング処理 START↓
                        If pPrivacy Then
                            ' The full address is printed only when pPrivacy is set, and otherwise
                            ' replaced by asterisks if present.
                            bufData &= getStrData(CST_ADDRESS_NM, dr("ADDRESS_NM").ToString, ENUM_SPACE_SIZE.WIDE, 40)
                        Else
                            If Not String.IsNullOrEmpty(dr("ADDRESS_NM").ToString) Then
                                bufData &= getStrData(CST_ADDRESS_NM, "*****", ENUM_SPACE_SIZE.WIDE, 0)
                            End If
                        End If
                        '2016/07/06 マスキング処理 END↑
                        '*****************************************************************************************************************************************
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '病棟
                        bufData &= getStrData(CST_WARD_RNM, dr("WARD_RNM").ToString, ENUM_SPACE_SIZE.WIDE, 10)
                        '入院目的
                        bufData &= getStrData(CST_HSP_AIM_RNM, dr("HSP_AIM_RNM").ToString, ENUM_SPACE_SIZE.WIDE, 10)
                        '予定・緊急
                        bufData &= getStrData(CST_PLAN_EMERGENCY_NM, dr("PLAN_EMERGENCY_NM").ToString, ENUM_SPACE_SIZE.WIDE, 2)
                        '救急車
                        bufData &= getStrData(CST_TAKE_AMBULANCE_CHK, dr("TAKE_AMBULANCE_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 2)
                        '時間外
                        bufData &= getStrData(CST_TIME_OUT_FLG, dr("TIME_OUT_FLG_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' Ward, admission purpose, planned/emergency, ambulance and out-of-hours
                        ' flags form one line.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '紹介、逆紹介
                        bufData &= getStrData(CST_INTRODUCTION_CHK, dr("INTRODUCTION_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' With a referring institution name, the line shows that name and then,
                        ' only if present, the doctor in brackets with no spacing. Without an
                        ' institution, the doctor's name goes under the same CST_INTRODUCED label
                        ' instead.
                        If Not String.IsNullOrEmpty(dr("INTRODUCED_NM").ToString) Then
                            '紹介区分:紹介元医療機関名　紹介医師名
                            bufData &= getStrData(CST_INTRODUCED, dr("INTRODUCED_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                            If Not String.IsNullOrEmpty(dr("INTRODUCED_DOCTOR_NM").ToString) Then
                                ' ENUM_SPACE_SIZE.NONE is passed so the bracketed doctor name
                                ' follows the institution name directly.
                                bufData &= getStrData("[{0}]", dr("INTRODUCED_DOCTOR_NM").ToString, ENUM_SPACE_SIZE.NONE, 0)
                            End If
                        Else
                            '紹介区分なし
                            bufData &= getStrData(CST_INTRODUCED, dr("INTRODUCED_DOCTOR_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        End If
                        ' Outgoing referral uses the same rule as incoming: institution plus
                        ' optional bracketed doctor, or the doctor alone under CST_REFERENCE.
                        If Not String.IsNullOrEmpty(dr("REFERENCE_NM").ToString) Then
                            '逆紹介区分:逆紹介先医療機関　逆紹介医師
                            bufData &= getStrData(CST_REFERENCE, dr("REFERENCE_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                            If Not String.IsNullOrEmpty(dr("REFERENCE_DOCTOR_NM").ToString) Then
                                bufData &= getStrData("[{0}]", dr("REFERENCE_DOCTOR_NM").ToString, ENUM_SPACE_SIZE.NONE, 0)
                            End If
                        Else
                            '逆紹介区分なし
                            bufData &= getStrData(CST_REFERENCE, dr("REFERENCE_DOCTOR_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        End If
                        ' Incoming and outgoing referral details share one line.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '身長、体重
                        bufData &= getStrData("身長[{0}]cm", String.Format(CST_FORMAT_DECIMAL, dr("STATURE")), ENUM_SPACE_SIZE.WIDE, 0)
                        ' Height and weight are both formatted with CST_FORMAT_DECIMAL before
                        ' being passed on; height uses a literal label with a "cm" suffix.
                        bufData &= getStrData(CST_WEIGHT, String.Format(CST_FORMAT_DECIMAL, dr("WEIGHT")), ENUM_SPACE_SIZE.WIDE, 0)
                        '初発年月日
                        bufData &= getStrData(CST_FIRST_DIAGNOSIS_DT, dr("FIRST_DIAGNOSIS_DT").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '過去の職業
                        bufData &= getStrData(CST_PAST_JOB, dr("JOB_NM_PAST").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '現在の職業
                        bufData &= getStrData(CST_CURRENT_JOB, dr("JOB_NM_CUR").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '輸血の有無
                        bufData &= getStrData(CST_BLOOD_TRAN_CHK, dr("BLOOD_TRAN_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '手術
                        bufData &= getStrData(CST_OPE_CHK, dr("OPE_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '他科受診歴
                        bufData &= getStrData(CST_OTHER_DEPT_CHK, dr("OTHER_DEPT_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '治験参加
                        bufData &= getStrData(CST_CLINICAL_TRIAL_CHK, dr("CLINICAL_TRIAL_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '他院感染症罹患歴
                        bufData &= getStrData(CST_HSP_INFECTION_CHK, dr("HSP_INFECTION_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        ' Reset so insurance fragments do not mix with any earlier group value.
                        bufGroupData = Nothing

                        '保険
                        For wConLpCnt As Integer = 1 To 3
                            ' Columns INSURANCE_NM1 to INSURANCE_NM3 are read in order; with
                            ' wConLpCnt = 2, for example, the column name is "INSURANCE_NM2". Each
                            ' value is bracketed with no spacing.
                            bufGroupData &= getStrData("[{0}]", _
                                                    dr(String.Format("INSURANCE_NM{0}", wConLpCnt)).ToString, _
                                                    ENUM_SPACE_SIZE.NONE, 0)
                        Next
                        ' The three insurance fragments are wrapped as a single item under
                        ' CST_INSURANCE.
                        bufData &= getStrData(CST_INSURANCE, bufGroupData, ENUM_SPACE_SIZE.WIDE, 0)

                        '再入院
                        If Not String.IsNullOrEmpty(dr("READMISSION_FLG_NM").ToString) Then
                            ' Any non-empty readmission flag name prints a fixed marker, whatever
                            ' its text.
                            bufData &= "　再入院[○]"
                        End If
                        '最終退院日
                        bufData &= getStrData(CST_LAST_OUT_HSP_DT, dr("LAST_OUT_HSP_DT").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '今回入院自他院区分 
                        bufData &= getStrData(CST_SELF_OTHER_HSP_DIV, dr("SELF_OTHER_HSP_DIV").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '同一疾病再入院
                        If Not String.IsNullOrEmpty(dr("DISEASE_READMISSION_FLG_NM").ToString) Then
                            ' As with readmission, any non-empty value prints a fixed marker for
                            ' same-disease readmission.
                            bufData &= "　同一疾病自院再入院[○]"
                        End If
                        '同一疾病自院前回退院日
                        bufData &= getStrData(CST_SAME_DISEASE_LAST_HSP_DT, dr("SAME_DISEASE_LAST_HSP_DT").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' This long line covers everything from height through the same-disease
                        ' previous discharge date.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '感染症
                        bufGroupData = Nothing
                        ' The infection master is walked in its own row order, so fragments appear
                        ' in master order, not column order.
                        For Each drInfect As DataRow In infectMst.Rows
                            ' A master code with no matching column in the history result is
                            ' skipped instead of raising a missing-column error. For example, code
                            ' "7" needs a column named "INFECTION_FLG_NM7".
                            If Not dt.Columns.Contains(String.Format("INFECTION_FLG_NM{0}", drInfect("INFECTION_CD").ToString)) Then Continue For

                            If Not String.IsNullOrEmpty(dr(String.Format("INFECTION_FLG_NM{0}", drInfect("INFECTION_CD").ToString)).ToString) Then
                                ' Only infections whose flag text is non-empty are listed, each as
                                ' "[name flag]".
                                bufGroupData &= String.Format("[{0} {1}]", drInfect("INFECTION_NM").ToString, dr(String.Format("INFECTION_FLG_NM{0}", drInfect("INFECTION_CD").ToString)).ToString)
                            End If
                        Next
                        '感染症-その他
                        bufGroupData &= getStrData("[{0}]", dr("OTHER_INFECTION").ToString, ENUM_SPACE_SIZE.NONE, 0)
                        bufData &= getStrData(CST_INFECTION, bufGroupData, ENUM_SPACE_SIZE.WIDE, 0)
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '薬物アレルギー
                        bufGroupData = Nothing
                        ' Allergy columns ALLERGY_NM1 to ALLERGY_NM6 are checked one by one, and
                        ' only non-empty ones are bracketed and appended.
                        For wConLpCnt As Integer = 1 To 6
                            If Not String.IsNullOrEmpty(dr(String.Format("ALLERGY_NM{0}", wConLpCnt)).ToString) Then
                                bufGroupData &= String.Format("[{0}]", dr(String.Format("ALLERGY_NM{0}", wConLpCnt)).ToString)
                            End If
                        Next
                        ' Free-text other allergies come after the six coded ones, in the same
                        ' bracket form.
                        bufGroupData &= getStrData("[{0}]", dr("OTHER_ALLERGY").ToString, ENUM_SPACE_SIZE.NONE, 0)
                        bufData &= getStrData(CST_ALLERGY, bufGroupData, ENUM_SPACE_SIZE.WIDE, 0)
                        ' Infections and allergies each get their own line, since either list can
                        ' run long.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '総医療費
                        bufData &= getStrData(CST_TOTAL_MED_COST, String.Format("{0:#,###}", dr("TOTAL_MED_COST")), ENUM_SPACE_SIZE.WIDE, 0)
                        'DPCコード
                        bufData &= getStrData(CST_DPC_CD, dr("DPC_CD").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '備考
                        bufData &= getStrData("備考[{0}]", dr("REMARKS").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        'コメント
                        bufData &= getStrData("コメント[{0}]", dr("COMMENT").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' Total cost uses the format "#,###", so 1234567 prints as "1,234,567" and
                        ' 0 prints as an empty string. DPC code, remarks and comment complete the
                        ' last history line.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '*****************************************************************************************************************************************
                        '2016/10/14 明細項目No振り直し START↓
                        Call setDetailData(db, data)

                        ' The first record for this row is already stored, so the same object is
                        ' reused for a second record with item number 99.
                        .INFO_ITEM_NO = 99
                        ' Clearing DETAILS keeps the history lines out of the registration record;
                        ' without it, the second save would repeat them.
                        .DETAILS.Clear()

                        ' The second record starts with a dashed separator line, passed with 0
                        ' like a title.
                        bufData &= "----------------------------------------------------------------------------------------------------"
                        ' The separator and the overall title come before the registration fields.
                        Call addDetail(.DETAILS, bufData, 0, True)

                        '見出しセット
                        Call addDetail(.DETAILS, CST_TITLE_ALL, 0, True)

                        '登録状態
                        bufData &= getStrData(CST_REG_STATUS, dr("REG_STATUS_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '登録日（終了日）
                        bufData &= getStrData(CST_REG_DT, dr("REG_FINISHED_DT").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '登録者氏名
                        bufData &= getStrData(CST_REG_NM, dr("STAFF_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' Registration status, completion date and staff name form the one content
                        ' line of the second record.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        ' The second store per row; the next row starts again with InitDetail,
                        ' which prepares the record for the first store.
                        Call setDetailData(db, data)
                        '2016/10/14 明細項目No振り直し END↑
                        '*****************************************************************************************************************************************
                    End With
                Next
            End Using

        Catch ex As Exception
            ' A bare Throw keeps the original stack trace.
            Throw
        Finally
            data = Nothing
        End Try
    End Sub
#End Region

#Region " 明細データ編集（死亡情報）"
    ''' <summary>
    ''' 明細データ編集（死亡情報）
    ''' </summary>
    ''' <param name="db">
    ''' [IN]データベース
    ''' </param>
    Private Sub setDetail_Death(ByVal db As clsDB)
        ' Debug-level log entry marking the start of the death-information pass.
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setDetail_Death", "診療情報管理", CST_LOG_CLASS, "明細データ編集（死亡情報）START")

        ' *****************************************************************************************
        ' 注意：使用しない項目については改行で処理
        ' *****************************************************************************************
        Dim data As datMRP050R110 = Nothing
        ' Lines are built the same way as in the other sections: fragments are appended, then
        ' passed to addDetail.
        Dim bufData As String = Nothing
        ' Collects the bracketed codes and names of the direct causes of death.
        Dim bufGroupData As String = Nothing
        Try
            ' Each death row becomes one saved record.
            Using dt As DataTable = getDetailData(db, ENUM_DPC_DETAIL_SQL.UPD_DEATH)
                For Each dr As DataRow In dt.Rows
                    'データ初期化
                    InitDetail(data, dr, ENUM_DPC_DETAIL_SQL.UPD_DEATH)

                    ' The record comes from InitDetail for this row before the title is added.
                    With data
                        '見出しセット
                        Call addDetail(.DETAILS, CST_TITLE_DEATH, 0, True)

                        '死亡場所 ★2010/09/17
                        bufData &= getStrData(Nothing, String.Format(CST_DEATH_LCT, getStrData("[{0}]", dr("DEATH_LCT_RNM").ToString, ENUM_SPACE_SIZE.NONE, 0), getStrData("[{0}]", dr("DEATH_LCT").ToString, ENUM_SPACE_SIZE.NONE, 0)), ENUM_SPACE_SIZE.WIDE, 0)
                        ' The place of death is built from two nested getStrData calls, the short
                        ' name and the free-text location, each bracketed with no spacing. Both
                        ' are then inserted into CST_DEATH_LCT with no outer label.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '死亡日時 ★2010/09/17
                        If Not String.IsNullOrEmpty(dr("DEATH_DT").ToString) Then
                            ' Date and time are printed together only when DEATH_DT has a value; a
                            ' time without a date is not shown.
                            bufData &= getStrData(Nothing, String.Format(CST_DEATH_DT, dr("DEATH_DT").ToString, dr("DEATH_TIME").ToString), ENUM_SPACE_SIZE.WIDE, 0)
                        End If
                        '死亡区分
                        bufData &= getStrData(CST_DEATH_DIV, dr("DEATH_DIV_RNM").ToString, ENUM_SPACE_SIZE.WIDE, 0)

                        '*****************************************************************************************************************************************
                        '2016/10/17 死亡区分の表示内容不足 START↓
                        '術後24時間以内の死亡
                        bufData &= getStrData(CST_AFTER_OPE_DEATH_DIV, dr("AFTER_OPE_DEATH_DIV_RNM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '2016/10/17 死亡区分の表示内容不足 END↑
                        '*****************************************************************************************************************************************

                        '剖検
                        '剖検-剖検区分
                        bufData &= getStrData(CST_AUTOPSY_CHK_NM, dr("AUTOPSY_CHK_NM").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        '剖検-剖検番号
                        bufData &= getStrData("剖検番号[{0}]", dr("AUTOPSY_NO").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' Death date and time, death category, death within 24 hours after
                        ' surgery, and the autopsy flag and number share one line.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        '直接死因
                        bufGroupData = Nothing
                        '直接死因-傷病名１コード
                        bufGroupData &= getStrData("[{0}]", dr("DEATH_DISEASE1_CD").ToString, ENUM_SPACE_SIZE.NONE, 0)
                        '直接死因-傷病名１
                        bufGroupData &= getStrData("[{0}]", dr("DEATH_DISEASE1").ToString, ENUM_SPACE_SIZE.NONE, 0)
                        '直接死因-傷病名２コード
                        bufGroupData &= getStrData("[{0}]", dr("DEATH_DISEASE2_CD").ToString, ENUM_SPACE_SIZE.NONE, 0)
                        '直接死因-傷病名２
                        bufGroupData &= getStrData("[{0}]", dr("DEATH_DISEASE2").ToString, ENUM_SPACE_SIZE.NONE, 0)
                        ' The four cause fragments are always appended in the order code 1, name
                        ' 1, code 2, name 2, then wrapped under CST_DEATH_DISEASE.
                        bufData &= getStrData(CST_DEATH_DISEASE, bufGroupData, ENUM_SPACE_SIZE.WIDE, 0)
                        Call addDetail(.DETAILS, bufData, 2, True)

                        'コメント
                        bufData &= getStrData("コメント[{0}]", dr("DEATH_REMARKS").ToString, ENUM_SPACE_SIZE.WIDE, 0)
                        ' DEATH_REMARKS is printed under a literal comment label on its own line.
                        Call addDetail(.DETAILS, bufData, 2, True)

                        ' Only one record per death row is stored, unlike the two per row in the
                        ' history section.
                        Call setDetailData(db, data)
                    End With
                Next
            End Using

        Catch ex As Exception
            ' Rethrown unchanged so the caller sees the original failure.
            Throw
        Finally
            ' Releases the record reference whether or not the loop completed.
            data = Nothing
        End Try
    End Sub

#End Region

End Class
