' Applies one type B CSV line to a patient's records. It first loads the patient's current basic
' info, latest stay and latest chart, then lets chkDataPattern2_1_B veto the line. After that, one
' transaction updates the basic info and inserts a new chart row whose history and chart numbers
' come from those loaded rows. Within the same transaction it replaces ward, doctor and death
' rows, inserts or updates the stay row, and records lending keys. A SqlException rolls back and
' marks the line as an error without rethrowing; any other exception rolls back and is rethrown.
Imports TELREMEX.clsDB
Imports XCM.clsCNV
Imports XCM.clsRegExp
Imports System.Data.SqlClient
Imports BRIVIVEL.XCM001F002

Partial Public Class clsRALMEVO_BT4KJNY1
    Inherits clsRALMEVO_BT4

    ''' <summary>
    ''' データ種別Bの処理
    ''' </summary>
    ''' <param name="pDb">データベースオブジェクト</param>
    ''' <param name="cliOneCsvData">CSV1行データオブジェクト</param>
    ''' <param name="cliLOG_PATIENT_NM">LOG_PATIENT_NMオブジェクト</param>
    Private Sub setDataPattern2_1_B(ByVal pDb As TELREMEX.clsDB, ByVal cliOneCsvData As clsRALMEVO_MTT_IMP_LOG_BASIC_HSP, ByVal cliLOG_PATIENT_NM As clsRALMEVO_MTT_IMP_LOG_PATIENT_NM)
        ' Logs at debug level under the current class and method names, which are taken by
        ' reflection so the entry follows the method if it is renamed.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, "RALMEVO", Me.GetType().Name, _
                            System.Reflection.MethodBase.GetCurrentMethod().Name, "システム連携", "入退院連携", _
                            "整合性チェック + 更新(退院　重複なし)データ種別B Start")

        ' This outer Try covers the loading and checking steps, which run before any transaction
        ' exists; their exceptions reach the caller without ERR_FLG being set.
        Try
            ' The before objects are loaded once and read throughout, so their Using scope wraps
            ' the whole update. They are disposed even on the early Return below.
            Using cliQUAVOTEC_BasicInfo As New clsRALMEVO_QUAVOTEC_BASICINFO
                ' Holds the stay row as it was before this line. Its HSP_HISTORY_NO, HSP_DT,
                ' HSP_TIME and OUT_HSP_DT decide numbering, the death division, stay days and
                ' lending keys further down.
                Using cliLORRIRIA_HSP_Before As New clsRALMEVO_LORRIRIA_HSP
                    ' Holds the latest chart before this line. Its CH_NO is the base for the next
                    ' chart number on a transfer, and its DOCTOR_CD decides whether an old doctor
                    ' row is deleted.
                    Using cliLORRIRIA_CH_Before As New clsRALMEVO_LORRIRIA_CH

                        '更新前ベーシックアイテム情報・入院情報取得
                        getBasicHspCh_NEW(pDb, cliOneCsvData.PATIENT_NO, cliQUAVOTEC_BasicInfo, cliLORRIRIA_HSP_Before, _
                                                cliLORRIRIA_CH_Before)

                        ' When the check fails the method returns before any transaction is begun,
                        ' so nothing is written for this line.
                        If Not chkDataPattern2_1_B(pDb, cliOneCsvData, cliQUAVOTEC_BasicInfo, cliLORRIRIA_HSP_Before, cliLORRIRIA_CH_Before) Then
                            Return
                        End If

                        ' The inner Try handles errors raised once writing may have started; its
                        ' handlers roll back only when pDb reports an open transaction.
                        Try
                            ' This object is filled by setBasicInfo, and its BIRTH_DT is then used
                            ' for every age computed below. A birth date corrected by this CSV
                            ' line therefore already affects the ages.
                            Using cliQUAVOTEC_BasicInfo_After As New clsRALMEVO_QUAVOTEC_BASICINFO
                                ' Collects every column of the chart row that is inserted later;
                                ' nothing is written until it is complete.
                                Using cliLORRIRIA_CH_After As New clsRALMEVO_LORRIRIA_CH
                                    ' Collects the stay row, which is inserted for a new admission
                                    ' and updated otherwise.
                                    Using cliLORRIRIA_HSP_After As New clsRALMEVO_LORRIRIA_HSP

                                        ' Everything from here to the commit is one unit. The
                                        ' chart insert, the bulk status update, the ward, doctor
                                        ' and death rows, the stay row and the lending records
                                        ' commit or roll back together.
                                        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Begin, False)

                                        '(１）基本情報更新

                                        setBasicInfo(pDb, cliOneCsvData, cliLOG_PATIENT_NM, cliQUAVOTEC_BasicInfo, cliQUAVOTEC_BasicInfo_After)

                                        '(４）チャート情報更新

                                        'キー情報
                                        '   患者ID
                                        cliLORRIRIA_CH_After.PATIENT_NO = cliOneCsvData.PATIENT_NO
                                        '   病歴番号
                                        cliLORRIRIA_CH_After.BYOREKI_NO = getByorekiNo(cliLORRIRIA_CH_After.PATIENT_NO, cliOneCsvData.BYOREKI_NO)
                                        '　 診療科コード
                                        cliLORRIRIA_CH_After.DEPT_CD = cliOneCsvData.DEPT_CD
                                        '　 開始年月日
                                        cliLORRIRIA_CH_After.START_DT = cliOneCsvData.HSP_DT
                                        '　 開始時刻
                                        cliLORRIRIA_CH_After.START_TIME = cliOneCsvData.HSP_TIME

                                        '基本情報
                                        '   開始年齢
                                        Dim objStart As Object = Nothing
                                        ' Age counters start at zero and are passed to
                                        ' getDiffYearMonth. They are read back afterwards as the
                                        ' start age in years, months and days.
                                        Dim intStartYear As Integer = 0
                                        Dim intStartMonth As Integer = 0
                                        Dim intStartDay As Integer = 0
                                        ' Measures from the updated birth date to the CSV
                                        ' admission date. The three results become START_AGE,
                                        ' START_MONTH_AGE and START_DAY_AGE as strings.
                                        getDiffYearMonth(cliQUAVOTEC_BasicInfo_After.BIRTH_DT, cliOneCsvData.HSP_DT, intStartYear, intStartMonth, intStartDay)
                                        ' Stored as text because the chart object's age fields are
                                        ' assigned with ToString here.
                                        cliLORRIRIA_CH_After.START_AGE = intStartYear.ToString
                                        '　 開始月齢
                                        cliLORRIRIA_CH_After.START_MONTH_AGE = intStartMonth.ToString
                                        '　 開始日齢
                                        cliLORRIRIA_CH_After.START_DAY_AGE = intStartDay.ToString
                                        objStart = Nothing
                                        '   入院日数
                                        cliLORRIRIA_CH_After.HSP_DAYS = getDiffHspDays(cliOneCsvData.HSP_DT, cliOneCsvData.OUT_HSP_DT, cliOneCsvData.OUT_HSP_FLG = "1").ToString
                                        '入院フラグ   ・入院記録でキー作成
                                        cliLORRIRIA_CH_After.HSP_FLG = 0
                                        '主科フラグ
                                        cliLORRIRIA_CH_After.MAIN_DPM_FLG = 0
                                        ' 退院フラグ   ・入院記録で再計算されるので初期化
                                        cliLORRIRIA_CH_After.OUT_HSP_FLG = 0
                                        ' 再入院フラグ ・入院記録で再計算されるので初期化
                                        cliLORRIRIA_CH_After.READMISSION_FLG = 0

                                        '　 入院経路コード(開始経路コード) - 転科 の場合 - 

                                        '　 入院経路コード　院内 の場合 値を保持
                                        '   ・診療科名変更を行わない
                                        '   ・退院情報　更新
                                        '　 氏名/住所/保険関連更新
                                        '   ・入力に合わせて更新 
                                        Select Case cliOneCsvData.HSP_FLG
                                            '   転科の場合
                                            Case "0"
                                                '   入院履歴№設定　更新前の入院履歴№と同じ
                                                cliLORRIRIA_CH_After.HSP_HISTORY_NO = cliLORRIRIA_HSP_Before.HSP_HISTORY_NO
                                                '   チャート№設定　更新前の値(最新の)+1
                                                cliLORRIRIA_CH_After.CH_NO = (CInt(cliLORRIRIA_CH_Before.CH_NO) + 1).ToString
                                                '   入院経路コード 固定値-転科入院
                                                cliLORRIRIA_CH_After.START_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.hspChannelChangeDept)

                                                '   入院経路コード　入院 の場合 
                                                '   氏名/住所/保険等関連の情報削除 再入力された時に保持 
                                            Case "1"
                                                '   入院履歴№設定　更新前の入院履歴№+1
                                                cliLORRIRIA_CH_After.HSP_HISTORY_NO = (CInt(cliLORRIRIA_HSP_Before.HSP_HISTORY_NO) + 1).ToString
                                                '   チャート№設定　1
                                                cliLORRIRIA_CH_After.CH_NO = "1"
                                                '入院経路コード ・未設定で入力された場合　環境設定値:入院経路Default値
                                                ' 　　　　　　　・設定されていた場合　入力値を保持
                                                If String.IsNullOrEmpty(cliOneCsvData.HSP_CNL_CD) Then
                                                    ' A new admission with a blank channel takes the
                                                    ' environment default ENV_00135. A supplied channel
                                                    ' is kept as it is.
                                                    cliLORRIRIA_CH_After.START_CNL_CD = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00135)
                                                Else
                                                    ' A non-empty input channel overrides the
                                                    ' environment default.
                                                    cliLORRIRIA_CH_After.START_CNL_CD = cliOneCsvData.HSP_CNL_CD
                                                End If
                                                ' 入院フラグ   ・入院・転科でフラグ作成　LORRIRIA_HSP
                                                cliLORRIRIA_CH_After.HSP_FLG = -1
                                        End Select

                                        '退院年月日 	入力値 nvlデフォルト ＜2014年6月4日より サーバー値　＞
                                        cliLORRIRIA_CH_After.END_DT = cliOneCsvData.OUT_HSP_DT
                                        '退院時刻 	入力値 nvlデフォルト ＜2014年6月4日より サーバー値　＞
                                        cliLORRIRIA_CH_After.END_TIME = cliOneCsvData.OUT_HSP_TIME
                                        '   退院年齢
                                        Dim objEnd As Object = Nothing
                                        ' End age counters, filled the same way as the start ones
                                        ' but measured to the discharge date instead of the
                                        ' admission date.
                                        Dim intEndYear As Integer = 0
                                        Dim intEndMonth As Integer = 0
                                        Dim intEndDay As Integer = 0
                                        ' The same birth date is used for start and end ages. The
                                        ' two sets differ only by the admission and discharge
                                        ' dates on the CSV line.
                                        getDiffYearMonth(cliQUAVOTEC_BasicInfo_After.BIRTH_DT, cliOneCsvData.OUT_HSP_DT, intEndYear, intEndMonth, intEndDay)
                                        ' END_AGE and its month and day parts are later copied
                                        ' into the death row when the discharge is a death.
                                        cliLORRIRIA_CH_After.END_AGE = intEndYear.ToString
                                        '　 退院月齢
                                        cliLORRIRIA_CH_After.END_MONTH_AGE = intEndMonth.ToString
                                        '　 退院日齢
                                        cliLORRIRIA_CH_After.END_DAY_AGE = intEndDay.ToString
                                        objEnd = Nothing

                                        ' OUT_HSP_FLG "0" means the chart ends by transfer and "1"
                                        ' means a real discharge. Any other value leaves
                                        ' END_CNL_CD, END_OUTCOME_CD and the main department flag
                                        ' unset here.
                                        Select Case cliOneCsvData.OUT_HSP_FLG
                                            ' On a transfer out, MAIN_DPM_FLG and OUT_HSP_FLG stay
                                            ' at the 0 set earlier. Only the fixed transfer
                                            ' channel and the input outcome code are recorded.
                                            Case "0"
                                                '   転科の場合
                                                '   ・固定値:転科 なので再計算の必要がない
                                                cliLORRIRIA_CH_After.END_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelChangeDept)

                                                '   ・退院区分コードは入力値を設定
                                                cliLORRIRIA_CH_After.END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD
                                            ' On a real discharge the chart can become the main
                                            ' department. It also gets its discharge flag and
                                            ' channel, and death codes are completed when either
                                            ' code marks a death.
                                            Case "1"

                                                '   主科の場合
                                                '   主科フラグ ・チャート№が1の場合、または他に主科がない場合に設定
                                                '　 氏名/住所/保険等関連の情報削除 再入力された時に保持 

                                                If cliLORRIRIA_CH_After.CH_NO = "1" Then
                                                    ' Chart 1 of a stay always becomes the main
                                                    ' department. This happens on a new admission, and
                                                    ' also on a transfer when the latest stored chart
                                                    ' number was 0.
                                                    cliLORRIRIA_CH_After.MAIN_DPM_FLG = -1
                                                Else
                                                    '↓2014/05/02 障害対応の修正
                                                    Dim lngSum As Object = Nothing
                                                    ' getMainList starts as Nothing so the Finally can
                                                    ' tell whether getMainDpm returned before failing.
                                                    Dim getMainList As ArrayList = Nothing
                                                    Try
                                                        ' Looks up main department charts already stored for
                                                        ' this patient and stay history. An empty list means
                                                        ' none exists yet, so this chart takes the role. For
                                                        ' example, if stay 4 has charts 1 and 2 and neither
                                                        ' is main, chart 3 becomes main.
                                                        getMainList = getMainDpm(cliLORRIRIA_CH_After.PATIENT_NO, cliLORRIRIA_CH_After.HSP_HISTORY_NO, pDb)
                                                        ' A Nothing return would raise here and leave
                                                        ' through the general exception handler, which rolls
                                                        ' back and rethrows.
                                                        If getMainList.Count = 0 Then
                                                            cliLORRIRIA_CH_After.MAIN_DPM_FLG = -1
                                                        End If
                                                    Finally
                                                        ' Clears the list whether or not the lookup
                                                        ' succeeded. The IsNot Nothing test covers a failed
                                                        ' getMainDpm call.
                                                        If getMainList IsNot Nothing Then getMainList.Clear()
                                                        getMainList = Nothing
                                                    End Try
                                                    lngSum = Nothing
                                                    '↑2014/05/02 障害対応の修正
                                                End If

                                                ' 退院フラグ
                                                cliLORRIRIA_CH_After.OUT_HSP_FLG = -1

                                                ' 退院経路コード
                                                cliLORRIRIA_CH_After.END_CNL_CD = cliOneCsvData.OUT_HSP_CNL_CD

                                                '   退院区分コード
                                                ''2014/07/31:ADD
                                                cliLORRIRIA_CH_After.END_OUTCOME_CD = cliOneCsvData.OUT_HSP_OUTCOME_CD

                                                '死亡退院か？
                                                If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) OrElse _
                                                   cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then

                                                    '死亡退院である
                                                    If Not cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) Then
                                                        ' Only one of the two codes marked a death, so the
                                                        ' channel is forced to the fixed death channel to
                                                        ' match. For example, if the outcome is in the death
                                                        ' set but the channel is an ordinary one, the
                                                        ' channel is replaced and the outcome is kept.
                                                        cliLORRIRIA_CH_After.END_CNL_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease)
                                                    End If
                                                    ' This is the reverse case: the channel marked a
                                                    ' death but the outcome did not, so the outcome is
                                                    ' set to the fixed death outcome.
                                                    If Not cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then
                                                        cliLORRIRIA_CH_After.END_OUTCOME_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease)
                                                    End If
                                                Else
                                                    '通常の退院である
                                                    If String.IsNullOrEmpty(cliOneCsvData.OUT_HSP_CNL_CD) Then
                                                        '設定されていない場合は環境設定値を設定
                                                        cliLORRIRIA_CH_After.END_CNL_CD = TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00134)
                                                    End If
                                                End If

                                        End Select

                                        '2014/10/28
                                        '病棟のチャート情報が渡ってくる場合は、それをもとにMTI_WARDの情報を作成する

                                        '   病棟コード
                                        cliLORRIRIA_CH_After.WARD_CD = cliOneCsvData.WARD_CD
                                        ' LORRIRIA_WARD
                                        '    ・病棟コード
                                        If Not String.IsNullOrEmpty(cliLORRIRIA_CH_After.WARD_CD) Then
                                            ' A ward row is written only when the CSV supplies a
                                            ' ward code. Without one, existing ward rows for the
                                            ' chart are left untouched.
                                            Using cliLORRIRIA_WARD_After As New clsRALMEVO_LORRIRIA_WARD
                                                '     患者ID
                                                cliLORRIRIA_WARD_After.PATIENT_NO = cliLORRIRIA_CH_After.PATIENT_NO
                                                '     入院履歴№
                                                cliLORRIRIA_WARD_After.HSP_HISTORY_NO = cliLORRIRIA_CH_After.HSP_HISTORY_NO
                                                '     チャートNO
                                                cliLORRIRIA_WARD_After.CH_NO = cliLORRIRIA_CH_After.CH_NO
                                                '      病棟連番 値１
                                                cliLORRIRIA_WARD_After.WARD_SERIAL_NO = "1"
                                                ' Each chart written here has exactly one ward
                                                ' entry, serial 1, and that entry is flagged as the
                                                ' main ward.
                                                cliLORRIRIA_WARD_After.MAIN_WARD_FLG = -1
                                                '     病棟 cliOneCsvData.WARD_CD
                                                cliLORRIRIA_WARD_After.WARD_CD = cliOneCsvData.WARD_CD

                                                '     病棟開始年月日 入院・転科情報の入院年月日
                                                cliLORRIRIA_WARD_After.WARD_START_DT = cliOneCsvData.HSP_DT
                                                '     病棟終了年月日 入院・転科情報の退院年月日
                                                cliLORRIRIA_WARD_After.WARD_END_DT = cliOneCsvData.OUT_HSP_DT
                                                '     在籍日数
                                                cliLORRIRIA_WARD_After.WARD_DAYS = getDiffHspDays(cliLORRIRIA_WARD_After.WARD_START_DT, cliLORRIRIA_WARD_After.WARD_END_DT, True).ToString

                                                ' The delete and the insert use the same filled
                                                ' object. The insert therefore replaces whatever the
                                                ' delete matches instead of sitting beside it when
                                                ' the same line is processed again.
                                                setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, cliLORRIRIA_WARD_After)
                                                ' The insert runs after the delete so the new row is
                                                ' not among those removed.
                                                setSqlParam_LORRIRIA_WARD(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliLORRIRIA_WARD_After)
                                            End Using
                                        End If

                                        '   LORRIRIA_DOCTOR
                                        '      担当医コード cliOneCsvData.DOCTOR_CD 
                                        cliLORRIRIA_CH_After.DOCTOR_CD = cliOneCsvData.DOCTOR_CD

                                        '    ・担当医コード
                                        If Not String.IsNullOrEmpty(cliLORRIRIA_CH_After.DOCTOR_CD) Then
                                            ' A doctor row is built only when a doctor code is
                                            ' supplied. It is always serial 1 and flagged as the
                                            ' main doctor.
                                            Using cliLORRIRIA_DOCTOR_After As New clsRALMEVO_LORRIRIA_DOCTOR

                                                '     患者ID
                                                cliLORRIRIA_DOCTOR_After.PATIENT_NO = cliLORRIRIA_CH_After.PATIENT_NO
                                                '     入院履歴№
                                                cliLORRIRIA_DOCTOR_After.HSP_HISTORY_NO = cliLORRIRIA_CH_After.HSP_HISTORY_NO
                                                '     チャートNO
                                                cliLORRIRIA_DOCTOR_After.CH_NO = cliLORRIRIA_CH_After.CH_NO
                                                '         担当医連番 値１
                                                cliLORRIRIA_DOCTOR_After.DOCTOR_SERIAL_NO = "1"
                                                '   ・主医フラグ
                                                cliLORRIRIA_DOCTOR_After.MAIN_DOCTOR_FLG = -1
                                                '   担当医区分 cliOneCsvData.DOCTOR_DIV
                                                cliLORRIRIA_DOCTOR_After.DOCTOR_DIV = cliOneCsvData.DOCTOR_DIV
                                                '    担当医コード cliOneCsvData.DOCTOR_CD
                                                cliLORRIRIA_DOCTOR_After.DOCTOR_CD = cliOneCsvData.DOCTOR_CD

                                                '   担当医着任年月日	入力値　nvlデフォルト 入院年月日  ＜2014年6月4日より サーバー値　＞
                                                cliLORRIRIA_DOCTOR_After.ATTEND_START_DT = cliOneCsvData.ATTEND_START_DT

                                                '   担当医離任年月日	入力値　nvlデフォルト 退院年月日　
                                                cliLORRIRIA_DOCTOR_After.ATTEND_END_DT = cliOneCsvData.ATTEND_END_DT

                                                ' The delete runs only when the latest stored chart
                                                ' had a doctor code; with no earlier doctor there is
                                                ' nothing to remove. It is keyed by the new object's
                                                ' patient, history and chart values.
                                                If Not String.IsNullOrEmpty(cliLORRIRIA_CH_Before.DOCTOR_CD) Then setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, cliLORRIRIA_DOCTOR_After)

                                                ' The insert always follows, so a supplied doctor
                                                ' code is recorded even when no delete ran.
                                                setSqlParam_LORRIRIA_DOCTOR(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliLORRIRIA_DOCTOR_After)

                                            End Using
                                        End If


                                        '2014/10/22 サーバー状態が医科ー歯科同時制限の場合 LORRIRIA_CH 入出の場合更新する
                                        Select Case cliOneCsvData.OUT_HSP_FLG
                                            ' On a transfer out, ENV_00186 decides the chart's
                                            ' registration status. The value "2" registers the
                                            ' chart as discharged; anything else keeps it
                                            ' registered as admitted.
                                            Case "0"
                                                '   転科の場合
                                                ' 　  　サーバー設定値で申込にするか、退院にするか設定する
                                                If TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00186) = CStr(2) Then
                                                    ' With ENV_00186 set to "2", a chart that ends by
                                                    ' transfer is already registered as a discharge.
                                                    cliLORRIRIA_CH_After.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)
                                                Else
                                                    cliLORRIRIA_CH_After.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp)
                                                End If
                                            ' A real discharge always registers this chart as
                                            ' discharged. Under any ENV_00186 value other than
                                            ' "2", the other charts of the same stay are updated
                                            ' below as well.
                                            Case "1"
                                                cliLORRIRIA_CH_After.REG_STATUS_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge)

                                                ' Other charts of the same stay that are still
                                                ' registered as admitted are switched to discharged.
                                                ' For example, if charts 1 and 2 of stay 3 have
                                                ' admitted status and chart 3 now discharges, charts
                                                ' 1 and 2 are moved to discharged. Chart 3 is
                                                ' excluded by CH_NO and charts already discharged
                                                ' are not touched.
                                                If TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00186) <> CStr(2) Then
                                                    '他で退院として申込している場合は処理を行わない
                                                    pDb.setSQL(" UPDATE LORRIRIA_CH SET  REG_STATUS_CD   = @REG_STATUS_CD," & _
                                                               "LASTUPDUSER_CD  = @LASTUPDUSER_CD," & _
                                                               "LASTUPD_DT      = @LASTUPD_DT " & _
                                                               "WHERE      PATIENT_NO      = @PATIENT_NO " & _
                                                               "AND HSP_HISTORY_NO  = @HSP_HISTORY_NO " & _
                                                               "AND CH_NO          <> @CH_NO " & _
                                                               "AND REG_STATUS_CD   = @prmWhereREG_STATUS_CD", False)
                                                    ' Parameters are declared with their database types
                                                    ' first. Values are then assigned to them by name
                                                    ' before the statement is executed.
                                                    pDb.setParam("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                    pDb.setParam("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                                    pDb.setParam("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                                                    pDb.setParam("@REG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                    pDb.setParam("@prmWhereREG_STATUS_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                    pDb.setParam("@LASTUPDUSER_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                                                    pDb.setParam("@LASTUPD_DT", TELREMEX.clsDB.Enum_dbType.dbDateTime)

                                                    ' These values come from the new chart, so the
                                                    ' update covers exactly its stay and skips the chart
                                                    ' itself.
                                                    pDb.setVal("@PATIENT_NO", cliLORRIRIA_CH_After.PATIENT_NO)
                                                    pDb.setVal("@HSP_HISTORY_NO", cliLORRIRIA_CH_After.HSP_HISTORY_NO)
                                                    pDb.setVal("@CH_NO", cliLORRIRIA_CH_After.CH_NO)
                                                    ' The status being written is the discharge code.
                                                    pDb.setVal("@REG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusDisccharge))
                                                    ' The WHERE filter uses the admitted code, so only
                                                    ' charts still registered as admitted change.
                                                    pDb.setVal("@prmWhereREG_STATUS_CD", cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.regStatusHsp))
                                                    pDb.setVal("@LASTUPDUSER_CD", cliRALMEVO010F010._userID)
                                                    ' Each updated row gets the current local time and
                                                    ' the running user as its last-update stamp.
                                                    pDb.setVal("@LASTUPD_DT", System.DateTime.Now)
                                                    ' This runs inside the transaction begun above, so a
                                                    ' later failure rolls these status changes back too.
                                                    pDb.execNonQuery(False)
                                                End If
                                        End Select
                                        '登録状態区分コード	LORRIRIA_HSP ＜2014年6月4日より　設計書に失礼がありソースでセットしていたため　＞

                                        '   郵便番号
                                        cliLORRIRIA_CH_After.ZIP_CD = cliOneCsvData.ZIP_CD

                                        '2014/10/23

                                        '   地区コード
                                        '   ・入力が無い場合 郵便番号から取得 
                                        '   ・入力があれば そのまま登録

                                        If String.IsNullOrEmpty(cliOneCsvData.AREA_CD) Then
                                            ' When no area code is given, it is looked up from the
                                            ' postal code just copied onto the chart.
                                            cliLORRIRIA_CH_After.AREA_CD = getAreaCd(cliLORRIRIA_CH_After.ZIP_CD)
                                        Else
                                            ' A supplied area code is stored as given, even if it
                                            ' does not match the postal code.
                                            cliLORRIRIA_CH_After.AREA_CD = cliOneCsvData.AREA_CD
                                        End If

                                        '   住所
                                        cliLORRIRIA_CH_After.ADDRESS_NM = cliOneCsvData.ADDRESS_NM
                                        '   電話番号
                                        cliLORRIRIA_CH_After.TELNUMBER = cliOneCsvData.TELNUMBER

                                        '　 保険情報ー１
                                        cliLORRIRIA_CH_After.INSURANCE_CD1 = cliOneCsvData.INSURANCE_CD1
                                        '　 保険情報ー２
                                        cliLORRIRIA_CH_After.INSURANCE_CD2 = cliOneCsvData.INSURANCE_CD2
                                        '　 保険情報ー３
                                        cliLORRIRIA_CH_After.INSURANCE_CD3 = cliOneCsvData.INSURANCE_CD3

                                        '　 初診日
                                        cliLORRIRIA_CH_After.FIRST_DIAGNOSIS_DT = cliOneCsvData.FIRST_DIAGNOSIS_DT
                                        '   世帯主氏名
                                        cliLORRIRIA_CH_After.HOUSEHOLDER_NM = cliOneCsvData.HOUSEHOLDER_NM
                                        '続柄コード
                                        cliLORRIRIA_CH_After.RELATION_CD = cliOneCsvData.RELATION_CD

                                        '　 救急車利用フラグ
                                        If Not String.IsNullOrEmpty(cliOneCsvData.TAKE_AMBULANCE_CHK) Then cliLORRIRIA_CH_After.TAKE_AMBULANCE_CHK = changeOnOff(cliOneCsvData.TAKE_AMBULANCE_CHK)
                                        '　 紹介元フラグ
                                        If Not String.IsNullOrEmpty(cliOneCsvData.INTRODUCTION_CHK) Then cliLORRIRIA_CH_After.INTRODUCTION_CHK = changeOnOff(cliOneCsvData.INTRODUCTION_CHK)


                                        ''2014/07/22:ADD
                                        cliLORRIRIA_CH_After.STATURE = "0"
                                        ' Stature, weight and every statistic below are reset to
                                        ' zero on each run. They do not depend on the CSV line.
                                        cliLORRIRIA_CH_After.WEIGHT = "0"

                                        '　（５）退院患者統計情報更新 
                                        ''●入力がない場合以下の数値で更新
                                        ''●総医療費	0	0	0
                                        cliLORRIRIA_CH_After.TOTAL_MED_COST = "0"
                                        ''●統計除外フラグ	0	0	0
                                        cliLORRIRIA_CH_After.EXCLUDE_STATISTICS_FLG = 0
                                        ''●傷病数	0	0	0
                                        cliLORRIRIA_CH_After.DISEASE_COUNT = "0"
                                        ''●手術数	0	0	0
                                        cliLORRIRIA_CH_After.OPE_COUNT = "0"
                                        ''●看護度数	0	0	0
                                        cliLORRIRIA_CH_After.CARE_COUNT = "0"
                                        ''●検査数	0	0	0
                                        cliLORRIRIA_CH_After.TEST_COUNT = "0"
                                        ''●補助1点数数	0	0	0
                                        cliLORRIRIA_CH_After.ASST_ITM1_COUNT = "0"
                                        ''●補助2点数数	0	0	0
                                        cliLORRIRIA_CH_After.ASST_ITM2_COUNT = "0"
                                        ''●CB点数	0	0	0
                                        cliLORRIRIA_CH_After.CB_COUNT = "0"
                                        ''●救急医療管理算定数	0	0	0
                                        cliLORRIRIA_CH_After.EMERGENCY_COUNT = "0"
                                        ''●他科受診数	0	0	0
                                        cliLORRIRIA_CH_After.OTHER_DEPT_COUNT = "0"
                                        ''●医療費数	0	0	0
                                        cliLORRIRIA_CH_After.MED_COST_COUNT = "0"
                                        ''●患者登録数	0	0	0
                                        cliLORRIRIA_CH_After.CNR_REG_COUNT = "0"
                                        ''●患者登録予定数	0	0	0
                                        cliLORRIRIA_CH_After.CNR_REG_EXPECTED_COUNT = "0"
                                        ''●再入院フラグ	0	0	0
                                        cliLORRIRIA_CH_After.DISEASE_READMISSION_FLG = 0
                                        ''●病理組織数	0	0	0
                                        cliLORRIRIA_CH_After.PATH_COUNT = "0"

                                        'チャート情報　LORRIRIA_CH　INSERT
                                        setInsSql_LORRIRIA_CH(pDb, False, cliLORRIRIA_CH_After)

                                        'チャートマスタ主科フラグ/入院時診療科ー１コード Update
                                        If cliLORRIRIA_CH_After.MAIN_DPM_FLG = CStr(-1) Then
                                            ' Runs only when the chart inserted just before was
                                            ' flagged as the main department. It is keyed by that
                                            ' chart's patient, stay history and chart number.
                                            setSqlUpdParam_Ch_MainDpmFlg(pDb, False, _
                                                                         cliLORRIRIA_CH_After.PATIENT_NO, _
                                                                         cliLORRIRIA_CH_After.HSP_HISTORY_NO, _
                                                                         cliLORRIRIA_CH_After.CH_NO)
                                        End If


                                        ' The death test is the same as the one used for discharge
                                        ' codes, but it does not depend on OUT_HSP_FLG. A transfer
                                        ' line carrying a death code also writes a death row.
                                        If cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeCannelDecease_ALL, cliOneCsvData.OUT_HSP_CNL_CD) OrElse _
                                            cliRALMEVO010F010.fixCodeContainsCode(RALMEVO010F010.Enum_CODE.DiscchargeOutcomeDecease_ALL, cliOneCsvData.OUT_HSP_OUTCOME_CD) Then
                                            ' The death row takes its date, time and ages from the
                                            ' chart's end fields, so it matches the chart's
                                            ' discharge data.
                                            Using cliLORRIRIA_DEAD As New clsRALMEVO_LORRIRIA_DEATH

                                                '患者ID 	患者登録で設定
                                                cliLORRIRIA_DEAD.PATIENT_NO = cliLORRIRIA_CH_After.PATIENT_NO

                                                '死亡年月日	入院・転科情報の退院年月日
                                                cliLORRIRIA_DEAD.DEATH_DT = cliLORRIRIA_CH_After.END_DT
                                                '死亡時刻	入院・転科情報の退院時刻
                                                cliLORRIRIA_DEAD.DEATH_TIME = cliLORRIRIA_CH_After.END_TIME
                                                '死亡時年齢	チャート情報の終了年齢
                                                cliLORRIRIA_DEAD.DEATH_AGE = cliLORRIRIA_CH_After.END_AGE
                                                '死亡時月齢	チャート情報の終了月齢
                                                cliLORRIRIA_DEAD.DEATH_MONTH_AGE = cliLORRIRIA_CH_After.END_MONTH_AGE
                                                '死亡時日齢	チャート情報の終了日齢
                                                cliLORRIRIA_DEAD.DEATH_DAY_AGE = cliLORRIRIA_CH_After.END_DAY_AGE
                                                '死亡場所区分
                                                cliLORRIRIA_DEAD.DEATH_LCT_CD = cliRALMEVO010F010.fixCode(RALMEVO010F010.Enum_CODE.DeceaseLctHsp)
                                                ' For a new stay, the death division counts from this course's
                                                ' start, which is the stay's admission. Otherwise it counts from
                                                ' the stored stay's admission date and time.
                                                If cliLORRIRIA_CH_After.HSP_FLG = CStr(-1) Then
                                                    '死亡区分	死亡年月日＞主科の入院開始年月日の場合 07
                                                    cliLORRIRIA_DEAD.DEATH_DIV = getDeathDiv(cliLORRIRIA_CH_After.START_DT, cliLORRIRIA_CH_After.START_TIME, cliLORRIRIA_DEAD.DEATH_DT, cliLORRIRIA_DEAD.DEATH_TIME)
                                                Else
                                                    '死亡区分	死亡年月日＞最新の入院開始年月日の場合 07
                                                    cliLORRIRIA_DEAD.DEATH_DIV = getDeathDiv(cliLORRIRIA_HSP_Before.HSP_DT, cliLORRIRIA_HSP_Before.HSP_TIME, cliLORRIRIA_DEAD.DEATH_DT, cliLORRIRIA_DEAD.DEATH_TIME)
                                                End If

                                                'LORRIRIA_DEATH DELETE/INSERT
                                                setSqlParam_LORRIRIA_DEATH(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eDel, cliLORRIRIA_DEAD)

                                                ' Executes the command prepared on pDb at this
                                                ' point, before the insert is prepared.
                                                pDb.execNonQuery(False)

                                                ' The insert follows the delete, so the patient is
                                                ' left with the one death row built here.
                                                setSqlParam_LORRIRIA_DEATH(pDb, False, clsRALMEVO_BT4.Enum_SqlIdx.eIns, cliLORRIRIA_DEAD)

                                            End Using

                                        End If

                                        '入院情報　	LORRIRIA_HSP

                                        cliLORRIRIA_HSP_After.PATIENT_NO = cliOneCsvData.PATIENT_NO
                                        ' The stay row shares the chart's history number. A
                                        ' transfer updates the existing stay, while a new
                                        ' admission creates the next one.
                                        cliLORRIRIA_HSP_After.HSP_HISTORY_NO = cliLORRIRIA_CH_After.HSP_HISTORY_NO
                                        'DPC病院
                                        cliLORRIRIA_HSP_After.DPC_NO = cliOneCsvData.DPC_HSP

                                        '入院フラグが on	入院・転科情報の入院年月日
                                        If cliLORRIRIA_CH_After.HSP_FLG = CStr(-1) Then
                                            ' Admission date, time, ages and channel are copied
                                            ' only for a new stay. On a transfer these fields of
                                            ' the stay object are left unset.
                                            cliLORRIRIA_HSP_After.HSP_DT = cliLORRIRIA_CH_After.START_DT
                                            '入院時刻	入力値 nvlデフォルト 入院年月日  ＜2014年6月4日より サーバー値　＞
                                            cliLORRIRIA_HSP_After.HSP_TIME = cliLORRIRIA_CH_After.START_TIME
                                            '追加2014/10/22
                                            '入院年齢	チャート情報の入院年齢
                                            cliLORRIRIA_HSP_After.HSP_AGE = cliLORRIRIA_CH_After.START_AGE
                                            '入院月齢	チャート情報の入院月齢
                                            cliLORRIRIA_HSP_After.HSP_MONTH_AGE = cliLORRIRIA_CH_After.START_MONTH_AGE
                                            '入院日齢	チャート情報の入院日齢
                                            cliLORRIRIA_HSP_After.HSP_DAY_AGE = cliLORRIRIA_CH_After.START_DAY_AGE

                                            '入院経路コード	チャート情報の開始経路コード
                                            cliLORRIRIA_HSP_After.HSP_CNL_CD = cliLORRIRIA_CH_After.START_CNL_CD
                                        End If

                                        'チャート№が1の場合	転科チェック 0
                                        If cliLORRIRIA_CH_After.CH_NO = "1" Then
                                            ' On chart 1, the transfer and on-hold department
                                            ' checks start at 0. A transfer out then overrides the
                                            ' transfer check to 1.
                                            cliLORRIRIA_HSP_After.CHANGE_DEPT_CHK = 0
                                            '保留診療科チェック	0（0:保留診療科に移っていない）
                                            cliLORRIRIA_HSP_After.HOLD_DEPT_CHK = 0
                                        End If

                                        '退院フラグが on	1(転科でない場合) ＜2014年6月9日より修正＞
                                        Select Case cliOneCsvData.OUT_HSP_FLG
                                            ' A chart ending by transfer marks the stay as
                                            ' transferred, whatever the chart number.
                                            Case "0"
                                                '転科の場合	1
                                                cliLORRIRIA_HSP_After.CHANGE_DEPT_CHK = 1

                                            ' On a real discharge, ENV_00126 picks how the stay's
                                            ' days are counted. With a value other than 0 or 1,
                                            ' HSP_DAYS is left unset.
                                            Case "1"
                                                Select Case TELREMEX.clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00126)
                                                    ' The value 0 counts days directly from the
                                                    ' admission date to the CSV discharge date.
                                                    Case 0

                                                        If cliLORRIRIA_CH_After.CH_NO = "1" Then
                                                            ' For chart 1, the admission date is the one just
                                                            ' copied onto this stay object.
                                                            cliLORRIRIA_HSP_After.HSP_DAYS = getDiffHspDays(cliLORRIRIA_HSP_After.HSP_DT, cliOneCsvData.OUT_HSP_DT, cliLORRIRIA_CH_After.OUT_HSP_FLG = CStr(-1)).ToString
                                                        Else
                                                            ' For later charts, the stay object has no admission
                                                            ' date, so the date of the stay loaded before this
                                                            ' line is used.
                                                            cliLORRIRIA_HSP_After.HSP_DAYS = getDiffHspDays(cliLORRIRIA_HSP_Before.HSP_DT, cliOneCsvData.OUT_HSP_DT, cliLORRIRIA_CH_After.OUT_HSP_FLG = CStr(-1)).ToString
                                                        End If

                                                    Case 1
                                                        ' The value 1 asks getHspDays for the count by
                                                        ' patient and stay history over pDb. This call comes
                                                        ' after the chart insert in the same transaction.
                                                        cliLORRIRIA_HSP_After.HSP_DAYS = getHspDays(cliLORRIRIA_HSP_After.PATIENT_NO, cliLORRIRIA_HSP_After.HSP_HISTORY_NO, pDb).ToString
                                                End Select

                                        End Select

                                        '   総医療費
                                        cliLORRIRIA_HSP_After.TOTAL_MED_COST = "0"
                                        '   医療費数
                                        cliLORRIRIA_HSP_After.MED_COST_COUNT = "0"
                                        '   統計除外フラグ
                                        cliLORRIRIA_HSP_After.EXCLUDE_STATISTICS_FLG = 0
                                        '   再入院フラグ
                                        cliLORRIRIA_HSP_After.DISEASE_READMISSION_FLG = 0

                                        ' Receives the fully filled stay object just before it is
                                        ' inserted or updated, so everything set on it reaches the
                                        ' write.
                                        setHspMainHspOutHsp(pDb, cliLORRIRIA_HSP_After)


                                        '2014/12/16 byお客対応 HSPが1の場合には1:新規 以外の場合は、とりあえず2で対応
                                        '           また新規の場合リセットフラグは入れない

                                        If cliOneCsvData.HSP_FLG = "1" Then

                                            '入院情報　LORRIRIA_HSP INSERT
                                            setInsSql_LORRIRIA_HSP(pDb, False, cliLORRIRIA_HSP_After)
                                        Else
                                            '入院情報　LORRIRIA_HSP UPDATE
                                            setUpdSql_LORRIRIA_HSP(pDb, False, clsRALMEVO_BT4.Enum_Upd.eChange, cliLORRIRIA_HSP_After, True)
                                        End If


                                        '貸出管理の処理(区分＝1 かつ 自動セットが1)のみ処理する。(3/18以降 処理追加)
                                        If cliRALMEVO010F010.lendItmUnit(1) = 0 Then
                                            ' With lendItmUnit(1) at 0, lending is always keyed as
                                            ' a discharge from this stay's admission date,
                                            ' whatever the flags say.
                                            setLendMngPattern1(pDb, clsRALMEVO_BT4KJNY1.enum_HspIndex.outHsp, cliLORRIRIA_CH_After.PATIENT_NO, cliLORRIRIA_CH_After.HSP_HISTORY_NO, cliLORRIRIA_CH_After.CH_NO, If(cliOneCsvData.HSP_FLG = "1", cliLORRIRIA_HSP_After.HSP_DT, cliLORRIRIA_HSP_Before.HSP_DT), cliLORRIRIA_HSP_After.OUT_HSP_DT, cliLORRIRIA_CH_After.END_DT, cliLORRIRIA_CH_After.OUT_HSP_FLG)
                                        Else
                                            ' When lendItmUnit(1) is not 0, the lending key
                                            ' depends on both flags. On a transfer out it can be
                                            ' an outHsp, ChangeDept or hsp key; on a real
                                            ' discharge it is always an outHsp key.
                                            Select Case cliOneCsvData.OUT_HSP_FLG
                                                Case "0"
                                                    '転科の場合、入院履歴№が同じで退院日付が設定済みなら退院をキーとして扱う。
                                                    If Not (cliLORRIRIA_HSP_After.HSP_HISTORY_NO <> cliLORRIRIA_HSP_Before.HSP_HISTORY_NO OrElse _
                                                        String.IsNullOrEmpty(cliLORRIRIA_HSP_Before.OUT_HSP_DT)) Then
                                                        ' Keyed as a discharge from the loaded stay's
                                                        ' admission date.
                                                        setLendMngPattern1(pDb, clsRALMEVO_BT4KJNY1.enum_HspIndex.outHsp, cliLORRIRIA_CH_After.PATIENT_NO, cliLORRIRIA_CH_After.HSP_HISTORY_NO, cliLORRIRIA_CH_After.CH_NO, cliLORRIRIA_HSP_Before.HSP_DT, cliLORRIRIA_HSP_After.OUT_HSP_DT, cliLORRIRIA_CH_After.END_DT, cliLORRIRIA_CH_After.OUT_HSP_FLG)
                                                        '入院区分が転科の場合は転科キーとする
                                                    ElseIf cliOneCsvData.HSP_FLG = "0" Then
                                                        ' A transfer into a stay without a stored discharge
                                                        ' date is keyed as a department change from the
                                                        ' loaded stay's admission date.
                                                        setLendMngPattern1(pDb, clsRALMEVO_BT4KJNY1.enum_HspIndex.ChangeDept, cliLORRIRIA_CH_After.PATIENT_NO, cliLORRIRIA_CH_After.HSP_HISTORY_NO, cliLORRIRIA_CH_After.CH_NO, cliLORRIRIA_HSP_Before.HSP_DT, cliLORRIRIA_HSP_After.OUT_HSP_DT, cliLORRIRIA_CH_After.END_DT, cliLORRIRIA_CH_After.OUT_HSP_FLG)
                                                    Else
                                                        '上記以外は入院をキーとする
                                                        setLendMngPattern1(pDb, clsRALMEVO_BT4KJNY1.enum_HspIndex.hsp, cliLORRIRIA_CH_After.PATIENT_NO, cliLORRIRIA_CH_After.HSP_HISTORY_NO, cliLORRIRIA_CH_After.CH_NO, cliLORRIRIA_HSP_After.HSP_DT, cliLORRIRIA_HSP_After.OUT_HSP_DT, cliLORRIRIA_CH_After.END_DT, cliLORRIRIA_CH_After.OUT_HSP_FLG)
                                                    End If
                                                    ' Leaves the outer Select after the transfer branch.
                                                    Exit Select

                                                Case "1"

                                                    ' On a real discharge, the key is always a
                                                    ' discharge. Only the start date changes with
                                                    ' HSP_FLG.
                                                    Select Case cliOneCsvData.HSP_FLG
                                                        Case "0"
                                                            '入院区分が「転科」の場合、退院キーは最新の入院の開始日付をキーとする(1キー)
                                                            setLendMngPattern1(pDb, clsRALMEVO_BT4KJNY1.enum_HspIndex.outHsp, cliLORRIRIA_CH_After.PATIENT_NO, cliLORRIRIA_CH_After.HSP_HISTORY_NO, cliLORRIRIA_CH_After.CH_NO, cliLORRIRIA_HSP_Before.HSP_DT, cliLORRIRIA_HSP_After.OUT_HSP_DT, cliLORRIRIA_CH_After.END_DT, cliLORRIRIA_CH_After.OUT_HSP_FLG)

                                                        Case "1"
                                                            '入院区分が「入院」の場合、入院から退院の範囲をキーとする(2キー)
                                                            setLendMngPattern1(pDb, clsRALMEVO_BT4KJNY1.enum_HspIndex.outHsp, cliLORRIRIA_CH_After.PATIENT_NO, cliLORRIRIA_CH_After.HSP_HISTORY_NO, cliLORRIRIA_CH_After.CH_NO, cliLORRIRIA_HSP_After.HSP_DT, cliLORRIRIA_HSP_After.OUT_HSP_DT, cliLORRIRIA_CH_After.END_DT, cliLORRIRIA_CH_After.OUT_HSP_FLG)
                                                    End Select

                                            End Select

                                        End If
                                        ' Committed only after every write above has run without
                                        ' error.
                                        pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.Commit, False)

                                    End Using
                                End Using
                            End Using

                        Catch exSql As SqlException
                            ' statTran is checked because the exception may come from before the
                            ' transaction was begun or after it ended. A rollback is requested
                            ' only while one is open.
                            If pDb.statTran Then pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            ' Reports the SQL error and does not rethrow, so processing continues
                            ' with the next line.
                            cliRALMEVO010F010.ErrorProc(exSql, True)
                            ' Marks this CSV line as failed so the caller can see that nothing for
                            ' it was committed.
                            cliOneCsvData.ERR_FLG = cstERR_FLG_ERR

                        Catch ex As Exception
                            ' Non-SQL failures also undo any partial writes before the exception
                            ' is passed on.
                            If pDb.statTran Then pDb.ctlTran(TELREMEX.clsDB.Enum_TranMode.RollBack, False)
                            ' Rethrows with the original stack trace, and the outer handler passes
                            ' it on again.
                            Throw
                        Finally
                        End Try

                    End Using
                End Using
            End Using
        Catch exAll As Exception
            ' Any exception reaching this handler goes to the caller unchanged. That includes
            ' failures from loading or checking before the transaction and those rethrown by the
            ' inner handler.
            Throw
        End Try


    End Sub

End Class
