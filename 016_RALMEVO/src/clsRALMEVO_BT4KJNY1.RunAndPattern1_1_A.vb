' Imports hospital admission and discharge CSV records into the database and logs one import
' record per line. runProc reads each file in csvFileNames line by line, maps each line into a
' reused clsRALMEVO_MTT_IMP_LOG_BASIC_HSP by its field count, and passes lines that pass
' validation to setData. setData picks a pattern method from envRenMode, envRepetition and the
' record's DATA_TYPE. setDataPattern1_1_A validates against the patient's current records first,
' then writes the basic info, CH, ward, doctor and HSP rows in one transaction. Afterwards runProc
' writes the import log and any name-change log for the line, and reports progress to the form.
Imports System.Reflection
Imports System.Data.SqlClient
Imports TELREMEX
Imports BRIVIVEL


''' <summary>
''' システム連携　基本連携のクラス
''' </summary>
''' <remarks>入退院連携のクラス</remarks>
Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

    ''' <summary>
    ''' Paths of the CSV files to import, read by runProc in array order; assigned only in the
    ''' constructor and must not be Nothing when runProc loops over it.
    ''' </summary>
    Private csvFileNames As String()

    '=========================================================================
    '処理概要   : コンストラクタ
    '引数       : なし
    '戻り値     : なし
    '=========================================================================
    Public Sub New(ByVal cliRALMEVO010F010 As RALMEVO010F010, ByVal csvFileNames As String())
        ' The form passed to the base constructor is used later in this class for fixCode lookups,
        ' ErrorProc, the total count label and BeginInvoke progress calls.
        MyBase.New(cliRALMEVO010F010)
        Me.csvFileNames = csvFileNames
        ' Both settings are read once here, so a setting changed later does not affect a running
        ' instance; setData compares them as the strings "1", "2" and "3".
        Me.envRenMode = TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00137)
        Me.envRepetition = TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00138)
    End Sub

    '=========================================================================
    '処理概要   : データをセットする
    '処理説明   : 
    '           : 
    '引数       : cliDb：DBアクセス
    '           : cliOneCsvData ： CSV１レコード(基本情報与)
    '           : cliLOG_PATIENT_NM : システム連携患者名ログ
    '戻り値     : なし
    '========================================================================
    Private Sub setData(ByVal pDb As clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP,
                        ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)

        ' Debug trace marking the start of the check-and-update step for one record.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name,
                "システム連携", "入退院連携", "整合性チェック + 更新 Start")

        Try
            If Me.envRenMode = CStr(1) AndAlso Me.envRepetition = CStr(1) Then
                Dim dataType As String = cliOneCsvData.DATA_TYPE
                '（１）-①-Aデータ種別A（初期登録）：（病歴番号＋入院歴番号②）が新規の場合
                If dataType = "A" Then
                    Call setDataPattern1_1_A(pDb, cliOneCsvData, cliLOG_PATIENT_NM)

                    '（１）-①-Bデータ種別B（キャンセル・取消）：（病歴番号＋入院歴番号②）存在する場合
                ElseIf dataType = "B" Then
                    Call setDataPattern1_1_B(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                Else
                    ' A data type this mode does not handle is skipped without setting an error.
                    Exit Sub
                End If
            ElseIf Me.envRenMode = CStr(1) AndAlso Me.envRepetition = CStr(2) Then
                Dim dataType As String = cliOneCsvData.DATA_TYPE
                '（１）-②-Aデータ種別A（初期登録）：（病歴番号＋入院歴番号②）が新規の場合
                If dataType = "A" Then
                    Call setDataPattern1_2_A(pDb, cliOneCsvData, cliLOG_PATIENT_NM)

                    '（１）-②-Bデータ種別B（キャンセル・取消）：（病歴番号＋入院歴番号②）存在する場合
                ElseIf dataType = "B" Then
                    Call setDataPattern1_2_B(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                    '（１）-②-Gデータ種別G（転科（１管理目的））：（病歴番号＋入院歴番号②）存在する場合
                ElseIf dataType = "G" Then
                    ' This pattern receives no name-change log object, so a type G record in this
                    ' mode never produces a name-change log row.
                    Call setDataPattern1_2_G(pDb, cliOneCsvData)
                Else
                    Exit Sub
                End If
            ElseIf Me.envRenMode = CStr(2) AndAlso Me.envRepetition = CStr(1) Then
                Dim dataType As String = cliOneCsvData.DATA_TYPE
                '（２）-①-Bデータ種別B（キャンセル・取消）：（病歴番号＋入院歴番号②）存在する場合
                If dataType = "B" Then
                    Call setDataPattern2_1_B(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                Else
                    Exit Sub
                End If
            ElseIf Me.envRenMode = CStr(2) AndAlso Me.envRepetition = CStr(2) Then
                Dim dataType As String = cliOneCsvData.DATA_TYPE
                '（２）-②-Bデータ種別B（キャンセル・取消）：（病歴番号＋入院歴番号②）存在する場合
                If dataType = "B" Then
                    Call setDataPattern2_2_B(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                Else
                    Exit Sub
                End If

                '②連携方式３（入退院区分付き）の場合
            ElseIf Me.envRenMode = CStr(3) Then
                Dim dataType As String = cliOneCsvData.DATA_TYPE

                '（３）データ種別 ＝ Ａ
                If dataType = "A" Then
                    Call setDataPattern3_A(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                    '（３）データ種別 ＝ Ｂ
                ElseIf dataType = "B" Then
                    Call setDataPattern3_B(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                    '（３）データ種別 ＝ Ｃ
                ElseIf dataType = "C" Then
                    Call setDataPattern3_C(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                    '（３）データ種別 ＝ Ｇ
                ElseIf dataType = "G" Then
                    Call setDataPattern3_G(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                    '（３）データ種別 ＝ Ｈ
                ElseIf dataType = "H" Then
                    Call setDataPattern3_H(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                    '（３）データ種別 ＝ Ｉ
                ElseIf dataType = "I" Then
                    ' In mode 3 any other data type falls through with no write and no error, like
                    ' the Exit Sub branches above.
                    Call setDataPattern3_I(pDb, cliOneCsvData, cliLOG_PATIENT_NM)
                End If
            End If
        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace. runProc does not catch
            ' exceptions from setData, so one stops the whole run.
            Throw
        End Try
    End Sub

    '========================================================================
    '処理概要   : 初期登録（パターン1-①)
    '処理説明   : 
    '           : 
    '引数       : cliDb：DBアクセス
    '           : cliOneCsvData ： CSV１レコード(基本情報与)
    '           : cliLOG_PATIENT_NM : システム連携患者名ログ
    '戻り値     : なし
    '========================================================================
    Private Sub setDataPattern1_1_A(ByVal pDb As clsDB,
                                    ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP,
                                    ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)

        ' Debug trace for pattern 1-1 type A, the initial registration path.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, MethodBase.GetCurrentMethod.Name,
                    "システム連携", "入退院連携", "整合性チェック + 更新(入院・退院　重複なし)データ種別A Start")

        Try
            Using InfoByHsp As New clsRALMEVO_QUAVOTEC_BASICINFO
                '基本情報取得

                Using LastHsp As New clsRALMEVO_LORRIRIA_HSP
                    Using LastCh As New clsRALMEVO_LORRIRIA_CH
                        ' Fills InfoByHsp, LastHsp and LastCh in place for the patient.
                        ' LastHsp.HSP_HISTORY_NO and LastCh.CH_NO are the bases for the new
                        ' numbers below. The consistency check that follows runs before any
                        ' transaction, so a failed check exits with no database writes.
                        Call getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, InfoByHsp, LastHsp, LastCh)

                        '整合性チェック
                        If chkDataPattern1_1_A(pDb, cliOneCsvData, InfoByHsp, LastHsp, LastCh) = False Then Exit Sub
                        '================================
                        '整合性チェック ここまで
                        '================================
                        Try
                            ' infoByHpsNow is passed to setBasicInfo inside the transaction, and
                            ' its BIRTH_DT is then the base for the age fields. Everything from
                            ' the transaction Begin to the Commit succeeds or is rolled back as
                            ' one unit.
                            Using infoByHpsNow As New clsRALMEVO_QUAVOTEC_BASICINFO
                                Using newCh As New clsRALMEVO_LORRIRIA_CH

                                    'LORRIRIA_HSP用エリア
                                    Using newHsp As New clsRALMEVO_LORRIRIA_HSP

                                        'トランザクション開始
                                        pDb.ctlTran(clsDB.Enum_TranMode.Begin, False)

                                        '基本情報
                                        Call setBasicInfo(pDb, cliOneCsvData, cliLOG_PATIENT_NM, InfoByHsp, infoByHpsNow)

                                        '======================================================================
                                        'CHテーブルに追加するデータを取得する
                                        '======================================================================
                                        'CHテーブルに使用する病歴番号・履歴番号、並びに科履歴フラグを設定します
                                        newCh.PATIENT_NO = cliOneCsvData.PATIENT_NO

                                        ' HSP_FLG picks between two cases: adding a department
                                        ' branch to the current admission, or opening a new
                                        ' admission. Example with LastHsp.HSP_HISTORY_NO "3" and
                                        ' LastCh.CH_NO "2": flag "0" gives key (3, 3) with HSP_FLG
                                        ' "0", and flag "1" gives key (4, 1) with HSP_FLG "-1".
                                        ' Any other flag value leaves these fields unset.
                                        Select Case cliOneCsvData.HSP_FLG
                                            Case "0"
                                                newCh.HSP_HISTORY_NO = LastHsp.HSP_HISTORY_NO
                                                ' CInt throws InvalidCastException on a non-numeric
                                                ' CH_NO; the general Catch below rolls back and
                                                ' rethrows it.
                                                newCh.CH_NO = (CInt(LastCh.CH_NO) + 1).ToString '枝番号
                                                newCh.HSP_FLG = "0" '科履歴フラグ
                                                '科変更無しの場合の入院時連携納品先コードの設定
                                                newCh.START_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept) '入院時連携納品先コード
                                            Case "1"
                                                ' A new admission takes the next history number and
                                                ' restarts the branch number at 1.
                                                newCh.HSP_HISTORY_NO = (CLng(LastHsp.HSP_HISTORY_NO) + 1).ToString '履歴番号
                                                newCh.CH_NO = "1" '枝番号
                                                newCh.HSP_FLG = "-1" '科履歴フラグ
                                                '入院時連携納品先コードチェック
                                                If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) = True Then
                                                    ' When the CSV has no delivery code, the environment
                                                    ' default is used. The same rule is repeated for
                                                    ' newHsp below so both rows carry the same code.
                                                    newCh.START_CNL_CD = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00135)
                                                Else
                                                    newCh.START_CNL_CD = cliOneCsvData.HSP_CNL_CD
                                                End If
                                        End Select

                                        '別歴番号の決定についてはメソッド内で実行
                                        newCh.BYOREKI_NO = getByorekiNo(newCh.PATIENT_NO, cliOneCsvData.BYOREKI_NO)
                                        ' Department and ward codes are copied from the CSV as
                                        ' they are, including empty values.
                                        newCh.DEPT_CD = cliOneCsvData.DEPT_CD '科コード
                                        newCh.WARD_CD = cliOneCsvData.WARD_CD '病棟コード
                                        '病棟保存
                                        If String.IsNullOrEmpty(newCh.WARD_CD) = False Then
                                            ' A ward row is written only when a ward code is
                                            ' present. It is keyed by the same patient, history
                                            ' and branch numbers as the new CH row, with serial
                                            ' "1" and main flag "-1".
                                            Using newWard As New clsRALMEVO_LORRIRIA_WARD
                                                'キー情報
                                                newWard.PATIENT_NO = newCh.PATIENT_NO
                                                newWard.HSP_HISTORY_NO = newCh.HSP_HISTORY_NO
                                                newWard.CH_NO = newCh.CH_NO
                                                '値の設定
                                                newWard.WARD_SERIAL_NO = "1" '病棟連番
                                                newWard.MAIN_WARD_FLG = "-1"
                                                newWard.WARD_CD = cliOneCsvData.WARD_CD
                                                newWard.WARD_START_DT = cliOneCsvData.HSP_DT
                                                ' The delete must run before the insert with the
                                                ' same key values. Otherwise a repeated import of
                                                ' this key could meet an existing row.
                                                Call setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eDel, newWard)
                                                Call setSqlParam_LORRIRIA_WARD(pDb, False, Enum_SqlIdx.eIns, newWard)
                                            End Using
                                        End If
                                        '担当医
                                        newCh.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                        If String.IsNullOrEmpty(newCh.DOCTOR_CD) = False Then
                                            ' The attending doctor row follows the ward pattern:
                                            ' written only when a doctor code is present, serial
                                            ' "1", main flag "-1", then delete followed by insert.
                                            Using newDoctor As New clsRALMEVO_LORRIRIA_DOCTOR
                                                'キー情報
                                                newDoctor.PATIENT_NO = newCh.PATIENT_NO
                                                newDoctor.HSP_HISTORY_NO = newCh.HSP_HISTORY_NO
                                                newDoctor.CH_NO = newCh.CH_NO
                                                '値の設定
                                                newDoctor.DOCTOR_SERIAL_NO = "1" '担当医連番
                                                newDoctor.MAIN_DOCTOR_FLG = "-1"
                                                newDoctor.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV
                                                newDoctor.DOCTOR_CD = cliOneCsvData.DOCTOR_CD
                                                ' Attendance dates are copied from the CSV without
                                                ' checking them against the admission date.
                                                newDoctor.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT
                                                newDoctor.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT
                                                Call setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eDel, newDoctor)
                                                Call setSqlParam_LORRIRIA_DOCTOR(pDb, False, Enum_SqlIdx.eIns, newDoctor)
                                            End Using
                                        End If
                                        ' The branch start date and time are the CSV admission
                                        ' date and time in both HSP_FLG cases.
                                        newCh.START_DT = cliOneCsvData.HSP_DT '入院年月日の設定
                                        newCh.START_TIME = cliOneCsvData.HSP_TIME '入院時間の設定
                                        Dim startAge As Object = Nothing
                                        Dim YY As Integer = 0
                                        Dim MM As Integer = 0
                                        Dim DD As Integer = 0
                                        ' getDiffYearMonth returns years, months and days between
                                        ' the birth date and the admission date through its ByRef
                                        ' arguments. They are stored as strings because the row
                                        ' fields are strings.
                                        Call getDiffYearMonth(infoByHpsNow.BIRTH_DT, cliOneCsvData.HSP_DT, YY, MM, DD)
                                        newCh.START_AGE = CStr(YY)
                                        newCh.START_MONTH_AGE = CStr(MM)
                                        newCh.START_DAY_AGE = CStr(DD)
                                        startAge = Nothing
                                        ' The registration status code comes from the form's fixed
                                        ' code table, not from the CSV.
                                        newCh.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp) '登録時状態コード
                                        newCh.ZIP_CD = cliOneCsvData.ZIP_CD '郵便番号
                                        If String.IsNullOrEmpty(cliOneCsvData.AREA_CD) = True Then
                                            ' When the CSV gives no area code, one is derived from
                                            ' the postal code.
                                            newCh.AREA_CD = getAreaCd(newCh.ZIP_CD) '医療機関地区コード
                                        Else
                                            newCh.AREA_CD = cliOneCsvData.AREA_CD '医療機関地区コード
                                        End If
                                        newCh.ADDRESS_NM = cliOneCsvData.ADDRESS_NM '現住所
                                        newCh.TELNUMBER = cliOneCsvData.TELNUMBER '電話番号
                                        newCh.INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1 '保険コード１
                                        newCh.INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2 '保険コード２
                                        newCh.INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3 '保険コード３
                                        newCh.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                                        newCh.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                                        newCh.RELATION_CD = cliOneCsvData.RELATION_CD
                                        ' A new branch starts with every discharge field,
                                        ' measurement and counter at "0". The discharge date is
                                        ' not set here and is passed unset to the lending step.
                                        newCh.OUT_HSP_FLG = "0"
                                        newCh.MAIN_DPM_FLG = "0"
                                        newCh.READMISSION_FLG = "0"
                                        newCh.END_AGE = "0"
                                        newCh.END_MONTH_AGE = "0"
                                        newCh.END_DAY_AGE = "0"
                                        newCh.HSP_DAYS = "0"
                                        newCh.STATURE = "0"
                                        newCh.WEIGHT = "0"
                                        newCh.TOTAL_MED_COST = "0"
                                        newCh.EXCLUDE_STATISTICS_FLG = "0"
                                        newCh.DISEASE_COUNT = "0"                '傷病数
                                        newCh.OPE_COUNT = "0"                    '手術数
                                        newCh.CARE_COUNT = "0"                   '看護記録数
                                        newCh.TEST_COUNT = "0"                   '検体検査数
                                        newCh.ASST_ITM1_COUNT = "0"              '状態確認項目(呼吸)数
                                        newCh.ASST_ITM2_COUNT = "0"              '状態確認項目(食事)数
                                        newCh.CB_COUNT = "0"                     'カンファレンス記録数
                                        newCh.EMERGENCY_COUNT = "0"              '救急区分変更数
                                        newCh.OTHER_DEPT_COUNT = "0"             '他科カルテ起動数
                                        newCh.MED_COST_COUNT = "0"               '療養費算出数
                                        newCh.CNR_REG_COUNT = "0"                '退院時サマリ有数
                                        newCh.CNR_REG_EXPECTED_COUNT = "0"       '退院時サマリ予定数
                                        newCh.DISEASE_READMISSION_FLG = "0"      '再発フラグ
                                        newCh.PATH_COUNT = "0"                   'パス数
                                        '拡張項目設定（CHテーブル)
                                        newCh.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK) '救急搬送
                                        newCh.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK) '紹介状

                                        ' The CH row is inserted in both HSP_FLG cases. Only the
                                        ' HSP row below switches between update and insert.
                                        Call setInsSql_LORRIRIA_CH(pDb, False, newCh)

                                        '======================================================================
                                        'HSPテーブルに追加するデータを取得する
                                        '======================================================================
                                        'HSPテーブルに使用するキー項目を設定します
                                        newHsp.PATIENT_NO = cliOneCsvData.PATIENT_NO

                                        ' For flag "0", newHsp carries only the key,
                                        ' CHANGE_DEPT_CHK "1" and DPC_NO, and is used for an
                                        ' update. For flag "1", it carries a full new admission
                                        ' with the next history number and zeroed discharge and
                                        ' statistics fields.
                                        Select Case cliOneCsvData.HSP_FLG
                                            Case "0"
                                                '履歴番号の決定
                                                newHsp.HSP_HISTORY_NO = LastHsp.HSP_HISTORY_NO
                                                newHsp.CHANGE_DEPT_CHK = "1"
                                            Case "1"
                                                ' This must give the same history number as newCh
                                                ' above so that the CH and HSP rows share the key.
                                                newHsp.HSP_HISTORY_NO = (CInt(LastHsp.HSP_HISTORY_NO) + 1).ToString
                                                '入院時連携納品先コードチェック
                                                If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) = True Then
                                                    newHsp.HSP_CNL_CD = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00135)
                                                Else
                                                    newHsp.HSP_CNL_CD = cliOneCsvData.HSP_CNL_CD
                                                End If
                                                ' Admission date and time are set on the HSP row
                                                ' only for a new admission. A department change
                                                ' keeps the existing admission's values.
                                                newHsp.HSP_DT = cliOneCsvData.HSP_DT
                                                newHsp.HSP_TIME = cliOneCsvData.HSP_TIME
                                                Dim age As Object = Nothing
                                                Dim iYY As Integer = 0
                                                Dim iMM As Integer = 0
                                                Dim iDD As Integer = 0
                                                ' Admission age for the HSP row is computed the same
                                                ' way as the branch start age, from
                                                ' infoByHpsNow.BIRTH_DT and the CSV admission date.
                                                Call getDiffYearMonth(infoByHpsNow.BIRTH_DT, cliOneCsvData.HSP_DT, iYY, iMM, iDD)
                                                newHsp.HSP_AGE = iYY.ToString
                                                newHsp.HSP_MONTH_AGE = iMM.ToString
                                                newHsp.HSP_DAY_AGE = iDD.ToString
                                                age = Nothing
                                                newHsp.CHANGE_DEPT_CHK = "0"                             '科変更時算出チェック
                                                newHsp.HOLD_DEPT_CHK = "0"                                   '抱え込み区分
                                                newHsp.READMISSION_FLG = "0"                                 '再入院
                                                newHsp.OUT_HSP_AGE = "0"                                     '退院時年齢
                                                newHsp.OUT_HSP_MONTH_AGE = "0"                               '退院時月齢
                                                newHsp.OUT_HSP_DAY_AGE = "0"                                 '退院時日齢
                                                newHsp.HSP_DAYS = "0"                                        '在院日数
                                                newHsp.TOTAL_MED_COST = "0"                                  '総医療費
                                                newHsp.MED_COST_COUNT = "0"                                  '療養費算出回数
                                                newHsp.EXCLUDE_STATISTICS_FLG = "0"                          '集計除外フラグ
                                                newHsp.DISEASE_READMISSION_FLG = "0"                         '疾患再入院区分フラグ
                                        End Select
                                        ' The DPC number is taken from the CSV in both cases, so a
                                        ' department-change record can also change it on the
                                        ' existing admission.
                                        newHsp.DPC_NO = cliOneCsvData.DPC_HSP
                                        '入院時連携データ分別処理
                                        Call setHspMainHspOutHsp(pDb, newHsp)

                                        '========================================================================
                                        ' HSPテーブルに書込み
                                        '========================================================================
                                        If cliOneCsvData.HSP_FLG = "0" Then
                                            ' Only flag "0" updates the existing admission row, in
                                            ' eChange mode. Any other flag value takes the insert
                                            ' path.
                                            Call setUpdSql_LORRIRIA_HSP(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, newHsp, True)
                                        Else
                                            Call setInsSql_LORRIRIA_HSP(pDb, False, newHsp)
                                        End If

                                        'レンタル処理を行う
                                        Call setLendMngPattern1(pDb, enum_HspIndex.hsp, newCh.PATIENT_NO, newCh.HSP_HISTORY_NO, newCh.CH_NO, newHsp.HSP_DT, newHsp.OUT_HSP_DT, newCh.END_DT, newCh.OUT_HSP_FLG)

                                        'コミット
                                        pDb.ctlTran(clsDB.Enum_TranMode.Commit, False)

                                    End Using
                                End Using
                            End Using

                        Catch ex As SqlException

                            'ロールバック(トランザクション中の時のみ）
                            If pDb.statTran() = True Then
                                ' The rollback is guarded because the exception may come before
                                ' the transaction began. A SQL error is logged and marks only this
                                ' record as an error. It is not rethrown, so runProc continues
                                ' with the next line.
                                pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            'エラーログ出力
                            cliRALMEVO010F010.ErrorProc(ex, True)
                            'エラーフラグを設定
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR

                        Catch ex As Exception
                            'ロールバック(トランザクション中の時のみ）
                            If pDb.statTran() = True Then
                                ' Any non-SQL error also rolls back, but is rethrown and ends
                                ' runProc.
                                pDb.ctlTran(clsDB.Enum_TranMode.RollBack, False)
                            End If
                            '階層をぬけるのでスロー
                            Throw
                        End Try
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Rethrows exceptions from the outer Using blocks and the fetch and check steps,
            ' keeping the stack trace.
            Throw
        End Try

    End Sub


#Region "連携処理メイン"
    ''' <summary>
    ''' 連携処理メイン(患者入退院歴): csvFileNames を順に1行ずつ読み、チェックして入退院歴・科歴・基本情報等に登録し、
    ''' 全行を MTT_IMP_LOG_BASIC_HSP に、氏名変更を MTT_IMP_LOG_PATIENT_NM に記録する。
    ''' 件数を画面へ通知する。
    ''' </summary>
    Public Function runProc() As clsThread
        ' Debug trace for the start of the import run.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name,
                        "システム連携", "入退院連携", "【入退院歴】連携処理 Start")

        ' The counters persist across all files. The line counter procCnt also supplies each log
        ' record's serial number.
        Dim allCnt As Long = 0
        Dim normalCnt As Long = 0
        Dim errCnt As Long = 0
        Dim slightCnt As Long = 0
        Dim nameCnt As Long = 0
        Dim procCnt As Integer = 0
        Dim oneCsv As String()
        Dim thrData As New clsThread '戻り値
        Dim cntAdd As RALMEVO010F010.CntSet_Ex_Delegate = Nothing

        ' The expected total is parsed from the form label text. CInt throws if the text is not
        ' numeric, before any file is opened.
        allCnt = CInt(cliRALMEVO010F010.lbl035RALMEVO010F010.Text)
        ' The progress interval derived from the total decides how often the form is updated.
        Me.CST_MOD_CNT = getModCount(allCnt)
        ' The delegate is created once and reused for every progress update sent to the form
        ' thread.
        cntAdd = New RALMEVO010F010.CntSet_Ex_Delegate(AddressOf cliRALMEVO010F010.CntSet)

        ' One connection serves the whole run. The two log objects are reused for every line and
        ' cleared at the start of each iteration, so no values carry over from the previous line.
        Using cliXCM_DB As New clsDB(clsSysMst.ctlConfigData, False)
            Using cliImpLogData As New clsRALMEVO_MTT_IMP_LOG_BASIC_HSP
                Using cliLOG_PATIENT_NM As New clsRALMEVO_MTT_IMP_LOG_PATIENT_NM
                  ' procCnt is not reset between files, so serial numbers stay unique across the
                  ' run. For example, if the first file has 3 lines, the second file's first line
                  ' gets SERIAL_NO "4".
                  For Each strFileName As String In Me.csvFileNames
                    Using cliCSV As New clsCSV(strFileName)
                        Using txtFP As TextFieldParser = cliCSV.getCSV()
                            While Not txtFP.EndOfData
                                procCnt += 1
                                cliImpLogData.clear()
                                cliLOG_PATIENT_NM.clear()
                                Try
                                    ' The number of fields read decides the record layout. A line
                                    ' the parser cannot split raises MalformedLineException and is
                                    ' logged with error E0035.
                                    oneCsv = txtFP.ReadFields()
                                    Select Case oneCsv.Length
                                        Case ENUM_CSV_CNT.V3
                                            setV3Cls(oneCsv, cliImpLogData)
                                        Case ENUM_CSV_CNT.V4
                                            setV4Cls(oneCsv, cliImpLogData)
                                        ' A field count matching neither layout marks the line as
                                        ' error E0026 without touching the database.
                                        Case Else
                                            cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                            cliImpLogData.ERR_CD = "E0026"
                                            cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD)
                                    End Select
                                Catch txtEx As MalformedLineException
                                    cliImpLogData.ERR_FLG = cstERR_FLG_ERR
                                    cliImpLogData.ERR_CD = "E0035"
                                    cliImpLogData.MESSAGE = Me.cliClsMsg.getMessage(cliImpLogData.ERR_CD, New String() {"データの形式"})
                                End Try
                                ' The serial number is set for every line, including failed ones,
                                ' so each line gets exactly one import log row.
                                cliImpLogData.SERIAL_NO = procCnt.ToString

                                ' AndAlso runs chkCsv only for lines that parsed correctly.
                                ' setData runs only when chkCsv also returns True, and chkCsv may
                                ' change ERR_FLG before the count below.
                                If cliImpLogData.ERR_FLG = cstERR_FLG_CORRECT AndAlso Me.chkCsv(cliImpLogData) Then
                                    Me.setData(cliXCM_DB, cliImpLogData, cliLOG_PATIENT_NM)
                                End If

                                ' "0" counts as normal and "2" as slight; every other flag counts
                                ' as an error and stamps the form's type name into MODULE_CD.
                                Select Case cliImpLogData.ERR_FLG
                                    Case "0"
                                        normalCnt += 1
                                    Case "2"
                                        slightCnt += 1
                                    Case Else
                                        errCnt += 1
                                        cliImpLogData.MODULE_CD = GetType(RALMEVO010F010).Name
                                End Select

                                'DB取込ログ登録処理
                                Me.setSqlParam_MTT_IMP_LOG(cliXCM_DB, cliImpLogData)

                                '氏名変更ログ登録処理
                                If Not String.IsNullOrEmpty(cliLOG_PATIENT_NM.PATIENT_NO) Then
                                    ' A name-change row is written only when processing filled in
                                    ' a patient number. Its serial number comes from a separate
                                    ' counter, so it differs from the import log serial.
                                    nameCnt += 1
                                    cliLOG_PATIENT_NM.SERIAL_NO = nameCnt.ToString
                                    ' The log category passed is the form enum's
                                    ' admission/discharge value, converted to its numeric string.
                                    Me.setSqlParam_MTT_IMP_LOG_PATIENT_NM(cliXCM_DB, cliLOG_PATIENT_NM, CStr(CInt(RALMEVO010F010.Enum_BASICINFO_CHANGE_DERIMI.eHSP)))
                                End If

                                ' Progress is sent every CST_MOD_CNT lines and once more when
                                ' procCnt reaches the label total. For example, an interval of 100
                                ' and a total of 250 gives updates at 100, 200 and 250.
                                If cntAdd IsNot Nothing AndAlso (procCnt Mod Me.CST_MOD_CNT = 0 OrElse procCnt = allCnt) Then
                                    ' BeginInvoke queues the call on the form's thread without
                                    ' waiting. The counter values are boxed at the time of the
                                    ' call, so later increments do not change a queued update.
                                    Me.cliRALMEVO010F010.BeginInvoke(cntAdd, RALMEVO010F010.Enum_RENKEI_SYORI.eBASIC_HSP, False, allCnt, normalCnt, errCnt, procCnt, slightCnt, nameCnt)
                                End If
                            End While
                        End Using
                    End Using
                  Next
                End Using
            End Using
        End Using

        ' A normal-level summary log of read, normal, error and slight counts is written once all
        ' files are processed.
        clsSysMst.logEx(clsSysMst.logLevel.NRM, "RALMEVO", Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name,
                        "ｼｽﾃﾑ管理", "ｼｽﾃﾑ連携", String.Format("入退院歴，読込件数({0}) 正常件数({1}) ｴﾗｰ件数({2}) 軽微件数({3})", procCnt, normalCnt, errCnt, slightCnt))

        ' The returned counts are the same values as the last progress update, plus the
        ' name-change total.
        thrData.NormalCount = normalCnt
        thrData.ErrorCount = errCnt
        thrData.SlightErrorCount = slightCnt
        thrData.NameChangeCount = nameCnt
        thrData.ProcessCount = procCnt
        Return thrData
    End Function
#End Region

End Class
