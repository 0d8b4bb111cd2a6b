' Holds one data record as a set of public fields, in two shapes. datLORRIRIA_OPE_OneRec carries
' only the stored columns. datLORRIRIA_OPE_PLUS_OneRec carries the same columns plus looked-up
' name fields. Each class's Copy builds a new instance and assigns every field one by one. OrgCopy
' turns a PLUS record into a plain one by copying the shared columns and dropping the names.
' datLORRIRIA_OPE_Return pairs one PLUS record with an ArrayList so both can be passed around as a
' single object. The three field lists and the three copy lists all follow the same order, so a
' new column has to be added in each place by hand.
#Region "手術詳細情報レコードデータクラス"
''' <summary>
''' A field-only record with no validation and no constructor logic. Every field starts at its
''' type's default, so a new instance reads as empty: Strings are Nothing, Int32 values are 0, Date
''' values hold Date.MinValue and nullables have no value.
''' </summary>
Public NotInheritable Class datLORRIRIA_OPE_OneRec
    Public PATIENT_NO As String = Nothing                           ' 患者番号
    Public HSP_HISTORY_NO As Int32 = 0                              ' 入院履歴番号
    Public CH_NO As Int32 = 0                                       ' チャート番号
    Public OPE_SERIAL_NO As Int32 = 0                               ' 手術実施番号
    Public OPE_DIV As String = Nothing                              ' 手術区分コード
    Public OPE_NM As String = Nothing                               ' 手術実施名称
    ''' <summary>
    ''' Assigning Nothing to a Date gives Date.MinValue, not a null. An unset OPE_DT, END_DT or any
    ''' audit date can therefore only be detected by comparing against that minimum value.
    ''' </summary>
    Public OPE_DT As Date = Nothing                                 ' 手術年月日
    Public OPE_TIME As String = Nothing                             ' 手術実施時間
    Public OPE_REQUIRED_TIME As String = Nothing                    ' 手術所要時間（自動計算）
    ''' <summary>
    ''' OPE_AGE, OPE_MONTH_AGE and OPE_DAY_AGE are independent integers. Nothing in this class
    ''' derives one from another or from OPE_DT, so the code that fills the record must keep them
    ''' consistent. A 0 here cannot be told apart from a value that was never set.
    ''' </summary>
    Public OPE_AGE As Int32 = 0                                     ' 手術時年齢
    Public OPE_MONTH_AGE As Int32 = 0                               ' 手術時月齢（２歳未満のとき）
    Public OPE_DAY_AGE As Int32 = 0                                 ' 手術時日齢（生後４週未満のとき）
    Public ANESTHESIA_DIV1 As String = Nothing                      ' 麻酔区分１
    Public ANESTHESIA_TIME As String = Nothing                      ' 麻酔所要時間
    Public ANESTHESIA_DIV2 As String = Nothing                      ' 麻酔区分２
    Public ASST_DIV1 As String = Nothing                            ' 手術時輸血区分１
    Public ASST_DIV2 As String = Nothing                            ' 手術時輸血区分２
    Public REMARKS1 As String = Nothing                             ' 備考（フリー)
    ''' <summary>
    ''' Nullable, so an absent numeric remark is kept distinct from 0. Readers should check HasValue
    ''' before using Value.
    ''' </summary>
    Public REMARKS2 As Double? = Nothing                            ' 備考（数値)
    Public SPT_DISEASE_SERIAL_NO As Int32 = 0                       ' 所属疾患番号（自動計算）
    Public ICD9CM_CD As String = Nothing                            ' ICD-9-CM
    Public L_GRP_CD As String = Nothing                             ' 大分類コード
    Public M_GRP_CD As String = Nothing                             ' 中分類コード
    Public DIGS3_GRP_CD As String = Nothing                         ' ３桁集計コード 
    Public MNG_DIV As String = Nothing                              ' 治療計画管理区分
    Public MNG_NO As Int32 = 0                                      ' 管理番号
    Public OPE_COUNT_CD As String = Nothing                         ' 実施回数
    Public OPE_PART_CD As String = Nothing                          ' 手術実施部位
    Public END_DT As Date = Nothing                                 ' 疾患終了日
    Public END_TIME As String = Nothing                             ' 疾患終了時間
    Public SPT_DISEASE_NM As String = Nothing                       ' 疾患名称
    Public SPT_DISEASE_ICD10_CD As String = Nothing                 ' 主たる疾患ICD10コード
    Public SPT_DISEASE_OUTCOME_CD As String = Nothing               ' 疾患転帰
    Public SPT_DISEASE_MNG_DIV1 As String = Nothing                 ' 疾患マスタ管理区分
    Public SPT_DISEASE_MNG_NO As Int32 = 0                          ' 疾患マスタ管理番号
    Public SCORE_CD As String = Nothing                             ' 使用レセプト１
    Public AFTER_OPE_DAYS As Int32 = 0                              ' 術後日数（自動計算）
    Public AFTER_OPE_CMPC_CHK As String = Nothing                   ' 術後合併症
    Public HSP_OPE_CD As String = Nothing                           ' 施設手術コード
    Public PRE_OPE_DAYS As Int32 = 0                                ' 術前日数
    Public PLAN_EMERGENCY_CD As String = Nothing                    ' 把握方法
    Public ASA_PS_GRP_CD As String = Nothing                        ' ASA-PSコード
    Public TIME_OUT_FLG As Int32 = 0                                ' タイムアウトフラグ
    ''' <summary>
    ''' BLEEDING_VOLUME and BLOOD_TRAN_VOLUME are nullable, unlike the plain Int32 fields such as
    ''' TIME_OUT_FLG. Nothing means the volume was not recorded, while 0 means a recorded zero.
    ''' </summary>
    Public BLEEDING_VOLUME As Int32? = Nothing                      ' 出血量
    Public BLOOD_TRAN_VOLUME As Int32? = Nothing                    ' 輸血量
    Public DATA_CAPTURE_DT As Date = Nothing                        ' データ取り込み日
    Public NEW_REG_DT As Date = Nothing                             ' 新規登録年月日時
    Public LASTUPDUSER_CD As String = Nothing                       ' 最終更新ユーザーコード
    Public LASTUPD_DT As Date = Nothing                             ' 最終更新年月日時
    ''' <summary>
    ''' Returns an independent duplicate of this record. Every field is either a value type, a
    ''' nullable value type or an immutable String. A field-by-field assignment is therefore enough:
    ''' changing a field on the copy afterwards never changes the original.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_OPE_OneRec
        Dim wRecData As New datLORRIRIA_OPE_OneRec
        With wRecData
            ' The assignments follow the declaration order of the fields above. A field added to
            ' the class but left out here keeps its default in every copy, with no error raised.
            .PATIENT_NO = PATIENT_NO
            .HSP_HISTORY_NO = HSP_HISTORY_NO
            .CH_NO = CH_NO
            .OPE_SERIAL_NO = OPE_SERIAL_NO
            .OPE_DIV = OPE_DIV
            .OPE_NM = OPE_NM
            .OPE_DT = OPE_DT
            .OPE_TIME = OPE_TIME
            .OPE_REQUIRED_TIME = OPE_REQUIRED_TIME
            .OPE_AGE = OPE_AGE
            .OPE_MONTH_AGE = OPE_MONTH_AGE
            .OPE_DAY_AGE = OPE_DAY_AGE
            .ANESTHESIA_DIV1 = ANESTHESIA_DIV1
            .ANESTHESIA_TIME = ANESTHESIA_TIME
            .ANESTHESIA_DIV2 = ANESTHESIA_DIV2
            .ASST_DIV1 = ASST_DIV1
            .ASST_DIV2 = ASST_DIV2
            .REMARKS1 = REMARKS1
            .REMARKS2 = REMARKS2
            .SPT_DISEASE_SERIAL_NO = SPT_DISEASE_SERIAL_NO
            .ICD9CM_CD = ICD9CM_CD
            .L_GRP_CD = L_GRP_CD
            .M_GRP_CD = M_GRP_CD
            .DIGS3_GRP_CD = DIGS3_GRP_CD
            .MNG_DIV = MNG_DIV
            .MNG_NO = MNG_NO
            .OPE_COUNT_CD = OPE_COUNT_CD
            .OPE_PART_CD = OPE_PART_CD
            .END_DT = END_DT
            .END_TIME = END_TIME
            .SPT_DISEASE_NM = SPT_DISEASE_NM
            .SPT_DISEASE_ICD10_CD = SPT_DISEASE_ICD10_CD
            .SPT_DISEASE_OUTCOME_CD = SPT_DISEASE_OUTCOME_CD
            .SPT_DISEASE_MNG_DIV1 = SPT_DISEASE_MNG_DIV1
            .SPT_DISEASE_MNG_NO = SPT_DISEASE_MNG_NO
            .SCORE_CD = SCORE_CD
            .AFTER_OPE_DAYS = AFTER_OPE_DAYS
            .AFTER_OPE_CMPC_CHK = AFTER_OPE_CMPC_CHK
            .HSP_OPE_CD = HSP_OPE_CD
            .PRE_OPE_DAYS = PRE_OPE_DAYS
            .PLAN_EMERGENCY_CD = PLAN_EMERGENCY_CD
            .ASA_PS_GRP_CD = ASA_PS_GRP_CD
            .TIME_OUT_FLG = TIME_OUT_FLG
            .BLEEDING_VOLUME = BLEEDING_VOLUME
            .BLOOD_TRAN_VOLUME = BLOOD_TRAN_VOLUME
            .DATA_CAPTURE_DT = DATA_CAPTURE_DT
            .NEW_REG_DT = NEW_REG_DT
            .LASTUPDUSER_CD = LASTUPDUSER_CD
            ' Audit fields such as NEW_REG_DT, LASTUPDUSER_CD and LASTUPD_DT are copied as they
            ' are. The duplicate carries the source's timestamps and user until a caller
            ' overwrites them.
            .LASTUPD_DT = LASTUPD_DT
        End With
        ' The caller owns the new instance. Nothing links it back to the source record.
        Return wRecData
    End Function
End Class
#End Region

''' <summary>
''' Holds the same stored fields as datLORRIRIA_OPE_OneRec, in the same order, plus display names for the
''' codes. The stored field list has to be kept in step with that class, and with the lists in Copy
''' and OrgCopy below.
''' </summary>
Public NotInheritable Class datLORRIRIA_OPE_PLUS_OneRec
    ''' <summary>
    ''' This leading block repeats datLORRIRIA_OPE_OneRec field for field, with the same names and
    ''' types. OrgCopy depends on that match: each assignment there compiles only because the names
    ''' line up on both sides.
    ''' </summary>
    Public PATIENT_NO As String = Nothing                           ' 患者番号
    Public HSP_HISTORY_NO As Int32 = 0                              ' 入院履歴番号
    Public CH_NO As Int32 = 0                                       ' チャート番号
    Public OPE_SERIAL_NO As Int32 = 0                               ' 手術実施番号
    Public OPE_DIV As String = Nothing                              ' 手術区分コード
    Public OPE_NM As String = Nothing                               ' 手術実施名称
    Public OPE_DT As Date = Nothing                                 ' 手術年月日
    Public OPE_TIME As String = Nothing                             ' 手術実施時間
    Public OPE_REQUIRED_TIME As String = Nothing                    ' 手術所要時間（自動計算）
    Public OPE_AGE As Int32 = 0                                     ' 手術時年齢
    Public OPE_MONTH_AGE As Int32 = 0                               ' 手術時月齢（２歳未満のとき）
    Public OPE_DAY_AGE As Int32 = 0                                 ' 手術時日齢（生後４週未満のとき）
    Public ANESTHESIA_DIV1 As String = Nothing                      ' 麻酔区分１
    Public ANESTHESIA_TIME As String = Nothing                      ' 麻酔所要時間
    Public ANESTHESIA_DIV2 As String = Nothing                      ' 麻酔区分２
    Public ASST_DIV1 As String = Nothing                            ' 手術時輸血区分１
    Public ASST_DIV2 As String = Nothing                            ' 手術時輸血区分２
    Public REMARKS1 As String = Nothing                             ' (ＯＰＥ）備考１（フリー）
    Public REMARKS2 As Double? = Nothing                            ' (ＯＰＥ）備考２（麻酔時間）
    Public SPT_DISEASE_SERIAL_NO As Int32 = 0                       ' 所属疾患番号（自動計算）
    Public ICD9CM_CD As String = Nothing                            ' ICD-9-CM
    Public L_GRP_CD As String = Nothing                             ' 大分類コード
    Public M_GRP_CD As String = Nothing                             ' 中分類コード
    Public DIGS3_GRP_CD As String = Nothing                         ' ３桁集計コード 
    Public MNG_DIV As String = Nothing                              ' 治療計画管理区分
    Public MNG_NO As Int32 = 0                                      ' 管理番号
    Public OPE_COUNT_CD As String = Nothing                         ' 実施回数
    Public OPE_PART_CD As String = Nothing                          ' 手術実施部位
    Public END_DT As Date = Nothing                                 ' 疾患終了日
    Public END_TIME As String = Nothing                             ' 疾患終了時間
    Public SPT_DISEASE_NM As String = Nothing                       ' 疾患名称
    Public SPT_DISEASE_ICD10_CD As String = Nothing                 ' 主たる疾患ICD10コード
    Public SPT_DISEASE_OUTCOME_CD As String = Nothing               ' 疾患転帰
    Public SPT_DISEASE_MNG_DIV1 As String = Nothing                 ' 疾患マスタ管理区分
    Public SPT_DISEASE_MNG_NO As Int32 = 0                          ' 疾患マスタ管理番号
    Public SCORE_CD As String = Nothing                             ' 使用レセプト１
    Public AFTER_OPE_DAYS As Int32 = 0                              ' 術後日数（自動計算）
    Public AFTER_OPE_CMPC_CHK As String = Nothing                   ' 術後合併症
    Public HSP_OPE_CD As String = Nothing                           ' 施設手術コード
    Public PRE_OPE_DAYS As Int32 = 0                                ' 術前日数
    Public PLAN_EMERGENCY_CD As String = Nothing                    ' 把握方法
    Public ASA_PS_GRP_CD As String = Nothing                        ' ASA-PSコード
    Public TIME_OUT_FLG As Int32 = 0                                ' タイムアウトフラグ
    Public BLEEDING_VOLUME As Int32? = Nothing                      ' 出血量
    Public BLOOD_TRAN_VOLUME As Int32? = Nothing                    ' 輸血量
    Public DATA_CAPTURE_DT As Date = Nothing                        ' データ取り込み日
    Public NEW_REG_DT As Date = Nothing                             ' 新規登録年月日時
    Public LASTUPDUSER_CD As String = Nothing                       ' 最終更新ユーザーコード
    Public LASTUPD_DT As Date = Nothing                             ' 最終更新年月日時

    ''' <summary>
    ''' Fields from here down have no counterpart in datLORRIRIA_OPE_OneRec, so OrgCopy drops them.
    ''' </summary>
    Public OPE_DIV_NM As String = Nothing                           ' 手術区分名称（DB_06_005から取得）
    Public OPE_DIV_RNM As String = Nothing                          ' 手術区分略名称
    Public OPE_DIV_FIXED_CD As String = Nothing                     ' 固定コード 
    ''' <summary>
    ''' Nullable, so a missing display order stays distinct from order 0. Code that sorts PLUS
    ''' records by this field has to decide where Nothing entries go.
    ''' </summary>
    Public OPE_DIV_DSPORDER As Int32? = Nothing                     ' 表示順番号 
    ''' <summary>
    ''' There are two name/short-name pairs next to the two codes ANESTHESIA_DIV1 and
    ''' ANESTHESIA_DIV2. Nothing in this class fills them, so they stay Nothing until the code
    ''' building the record sets them.
    ''' </summary>
    Public ANESTHESIA_NM As String = Nothing                        ' 麻酔区分名称（DB_M_ANESTHESIA_DIVから取得）
    Public ANESTHESIA_RNM As String = Nothing                       ' 麻酔区分略名称
    Public ANESTHESIA_NM2 As String = Nothing                       ' 麻酔区分名称（DB_M_ANESTHESIA_DIVから取得）
    Public ANESTHESIA_RNM2 As String = Nothing                      ' 麻酔区分略名称
    ''' <summary>
    ''' OPE_COUNT and OPE_PART sit beside the codes OPE_COUNT_CD and OPE_PART_CD. They are plain
    ''' strings that are never recomputed from those codes here.
    ''' </summary>
    Public OPE_COUNT As String = Nothing                            ' 実施回数名称
    Public OPE_PART As String = Nothing                             ' 手術実施部位名称

    ''' <summary>
    ''' Duplicates the whole PLUS record, name fields included, by plain assignment of value types
    ''' and immutable Strings, so the copy can be changed freely. Names are copied, not looked up
    ''' again. If a caller later changes a code on the copy, such as OPE_DIV, the matching name
    ''' fields still describe the old code until someone refreshes them.
    ''' </summary>
    Public Function Copy() As datLORRIRIA_OPE_PLUS_OneRec
        Dim wRecData As New datLORRIRIA_OPE_PLUS_OneRec
        With wRecData
            ' The stored columns come first, in the same order as in datLORRIRIA_OPE_OneRec.Copy
            ' and OrgCopy. Keeping the lists parallel makes an omitted field easy to spot.
            .PATIENT_NO = PATIENT_NO
            .HSP_HISTORY_NO = HSP_HISTORY_NO
            .CH_NO = CH_NO
            .OPE_SERIAL_NO = OPE_SERIAL_NO
            .OPE_DIV = OPE_DIV
            .OPE_NM = OPE_NM
            .OPE_DT = OPE_DT
            .OPE_TIME = OPE_TIME
            .OPE_REQUIRED_TIME = OPE_REQUIRED_TIME
            .OPE_AGE = OPE_AGE
            .OPE_MONTH_AGE = OPE_MONTH_AGE
            .OPE_DAY_AGE = OPE_DAY_AGE
            .ANESTHESIA_DIV1 = ANESTHESIA_DIV1
            .ANESTHESIA_TIME = ANESTHESIA_TIME
            .ANESTHESIA_DIV2 = ANESTHESIA_DIV2
            .ASST_DIV1 = ASST_DIV1
            .ASST_DIV2 = ASST_DIV2
            .REMARKS1 = REMARKS1
            .REMARKS2 = REMARKS2
            .SPT_DISEASE_SERIAL_NO = SPT_DISEASE_SERIAL_NO
            .ICD9CM_CD = ICD9CM_CD
            .L_GRP_CD = L_GRP_CD
            .M_GRP_CD = M_GRP_CD
            .DIGS3_GRP_CD = DIGS3_GRP_CD
            .MNG_DIV = MNG_DIV
            .MNG_NO = MNG_NO
            .OPE_COUNT_CD = OPE_COUNT_CD
            .OPE_PART_CD = OPE_PART_CD
            .END_DT = END_DT
            .END_TIME = END_TIME
            .SPT_DISEASE_NM = SPT_DISEASE_NM
            .SPT_DISEASE_ICD10_CD = SPT_DISEASE_ICD10_CD
            .SPT_DISEASE_OUTCOME_CD = SPT_DISEASE_OUTCOME_CD
            .SPT_DISEASE_MNG_DIV1 = SPT_DISEASE_MNG_DIV1
            .SPT_DISEASE_MNG_NO = SPT_DISEASE_MNG_NO
            .SCORE_CD = SCORE_CD
            .AFTER_OPE_DAYS = AFTER_OPE_DAYS
            .AFTER_OPE_CMPC_CHK = AFTER_OPE_CMPC_CHK
            .HSP_OPE_CD = HSP_OPE_CD
            .PRE_OPE_DAYS = PRE_OPE_DAYS
            .PLAN_EMERGENCY_CD = PLAN_EMERGENCY_CD
            .ASA_PS_GRP_CD = ASA_PS_GRP_CD
            .TIME_OUT_FLG = TIME_OUT_FLG
            .BLEEDING_VOLUME = BLEEDING_VOLUME
            .BLOOD_TRAN_VOLUME = BLOOD_TRAN_VOLUME
            .DATA_CAPTURE_DT = DATA_CAPTURE_DT
            .NEW_REG_DT = NEW_REG_DT
            .LASTUPDUSER_CD = LASTUPDUSER_CD
            .LASTUPD_DT = LASTUPD_DT
            ' Here the copy goes beyond OrgCopy: the ten name and order fields from OPE_DIV_NM to
            ' OPE_PART are carried over as well.
            .OPE_DIV_NM = OPE_DIV_NM
            .OPE_DIV_RNM = OPE_DIV_RNM
            .OPE_DIV_FIXED_CD = OPE_DIV_FIXED_CD
            .OPE_DIV_DSPORDER = OPE_DIV_DSPORDER
            .ANESTHESIA_NM = ANESTHESIA_NM
            .ANESTHESIA_RNM = ANESTHESIA_RNM
            .ANESTHESIA_NM2 = ANESTHESIA_NM2
            .ANESTHESIA_RNM2 = ANESTHESIA_RNM2
            .OPE_COUNT = OPE_COUNT
            .OPE_PART = OPE_PART
        End With
        ' Returns a new PLUS instance that shares no mutable state with this one.
        Return wRecData
    End Function
    ''' <summary>
    ''' Converts this record to the plain record by copying only the stored fields. OPE_DIV_NM
    ''' through OPE_PART are left behind, so the result holds codes without their names. A field
    ''' added to datLORRIRIA_OPE_OneRec must be listed here too, or it keeps its default in the converted
    ''' record.
    ''' </summary>
    Public Function OrgCopy() As datLORRIRIA_OPE_OneRec
        ' The result is built as a fresh plain record. Fields are then assigned by name from this
        ' PLUS record's matching members, never by position.
        Dim wRecData As New datLORRIRIA_OPE_OneRec
        With wRecData
            ' This list must match datLORRIRIA_OPE_OneRec.Copy entry for entry. Both are
            ' maintained by hand, and a gap in either one silently leaves that field at its
            ' default.
            .PATIENT_NO = PATIENT_NO
            .HSP_HISTORY_NO = HSP_HISTORY_NO
            .CH_NO = CH_NO
            .OPE_SERIAL_NO = OPE_SERIAL_NO
            .OPE_DIV = OPE_DIV
            .OPE_NM = OPE_NM
            .OPE_DT = OPE_DT
            .OPE_TIME = OPE_TIME
            .OPE_REQUIRED_TIME = OPE_REQUIRED_TIME
            .OPE_AGE = OPE_AGE
            .OPE_MONTH_AGE = OPE_MONTH_AGE
            .OPE_DAY_AGE = OPE_DAY_AGE
            .ANESTHESIA_DIV1 = ANESTHESIA_DIV1
            .ANESTHESIA_TIME = ANESTHESIA_TIME
            .ANESTHESIA_DIV2 = ANESTHESIA_DIV2
            .ASST_DIV1 = ASST_DIV1
            .ASST_DIV2 = ASST_DIV2
            .REMARKS1 = REMARKS1
            .REMARKS2 = REMARKS2
            .SPT_DISEASE_SERIAL_NO = SPT_DISEASE_SERIAL_NO
            .ICD9CM_CD = ICD9CM_CD
            .L_GRP_CD = L_GRP_CD
            .M_GRP_CD = M_GRP_CD
            .DIGS3_GRP_CD = DIGS3_GRP_CD
            .MNG_DIV = MNG_DIV
            .MNG_NO = MNG_NO
            .OPE_COUNT_CD = OPE_COUNT_CD
            .OPE_PART_CD = OPE_PART_CD
            .END_DT = END_DT
            .END_TIME = END_TIME
            .SPT_DISEASE_NM = SPT_DISEASE_NM
            .SPT_DISEASE_ICD10_CD = SPT_DISEASE_ICD10_CD
            .SPT_DISEASE_OUTCOME_CD = SPT_DISEASE_OUTCOME_CD
            .SPT_DISEASE_MNG_DIV1 = SPT_DISEASE_MNG_DIV1
            .SPT_DISEASE_MNG_NO = SPT_DISEASE_MNG_NO
            .SCORE_CD = SCORE_CD
            .AFTER_OPE_DAYS = AFTER_OPE_DAYS
            .AFTER_OPE_CMPC_CHK = AFTER_OPE_CMPC_CHK
            .HSP_OPE_CD = HSP_OPE_CD
            .PRE_OPE_DAYS = PRE_OPE_DAYS
            .PLAN_EMERGENCY_CD = PLAN_EMERGENCY_CD
            .ASA_PS_GRP_CD = ASA_PS_GRP_CD
            .TIME_OUT_FLG = TIME_OUT_FLG
            .BLEEDING_VOLUME = BLEEDING_VOLUME
            .BLOOD_TRAN_VOLUME = BLOOD_TRAN_VOLUME
            .DATA_CAPTURE_DT = DATA_CAPTURE_DT
            .NEW_REG_DT = NEW_REG_DT
            .LASTUPDUSER_CD = LASTUPDUSER_CD
            ' The list stops at LASTUPD_DT on purpose. The plain record has no members for the
            ' name fields, so assignments to them would not compile.
            .LASTUPD_DT = LASTUPD_DT
        End With
        ' The returned plain record is independent of this PLUS record. Edits to one do not reach
        ' the other.
        Return wRecData
    End Function
End Class

''' <summary>
''' A container that lets one method hand back a PLUS record together with a list of related entries
''' as a single object.
''' </summary>
Public NotInheritable Class datLORRIRIA_OPE_Return
    ''' <summary>
    ''' Created along with the container, so a fresh datLORRIRIA_OPE_Return never holds Nothing
    ''' here. Instead it holds an empty PLUS record whose fields are all at their defaults.
    ''' </summary>
    Public OpePlusRec As New datLORRIRIA_OPE_PLUS_OneRec                 ' 手術詳細情報レコード
    ''' <summary>
    ''' Also created up front, so readers can loop over it without a null check; a new instance
    ''' simply has Count 0. An ArrayList is untyped: it accepts any element, and each element has to
    ''' be cast back when read.
    ''' </summary>
    Public OpeDoctorArray As New ArrayList                          ' ArrayList（手術詳細（医師）情報レコード）
End Class
