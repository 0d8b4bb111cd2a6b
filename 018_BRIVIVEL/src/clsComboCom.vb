Imports TELREMEX

''' <summary>
''' Supplies the data behind drop-down lists. The constructor builds a fixed table of SQL SELECT
''' strings, one per Enum_ComboType value, and getCombo runs the chosen one through a
''' caller-supplied clsDB into a new DataTable. Two binding methods fill a BT_MultiComboBox from the
''' ICD10 or ICD9CM list shared on clsSysMst. If that list's status says it was never loaded, they
''' first load it through the shared getICD10ComboAll or getICD9CMComboAll; if a load is marked as
''' running, they wait for it. Values saved for the control are then read back and may narrow which
''' rows are bound.
''' </summary>
Public NotInheritable Class clsComboCom
    'コンボボックスコンテンツを取得する際の区分
    Public Enum Enum_ComboType
        ''' <summary>
        ''' Each member's numeric value is used directly as the index into strSql. Values therefore
        ''' have to stay within the array's upper bound of 117 set in the constructor. Two members
        ''' with the same value would share one slot, and the later assignment in the constructor
        ''' would win.
        ''' </summary>
        Enum_M_MedAgencyGrp = 1              '診療科Grp
        ''' <summary>
        ''' Members 2 to 6 select the same three columns from MTM_LENDITEM_MNGSTATUS. They differ
        ''' only in the literal LENDITEM_CD their query filters on: _1 reads code 1 and so on, up to
        ''' _5 reading code 5.
        ''' </summary>
        Enum_M_LendItemMngStatus_1 = 2       '貸出品管理状態(カルテ)
        Enum_M_LendItemMngStatus_2 = 3       '貸出品管理状態(レセ)
        Enum_M_LendItemMngStatus_3 = 4       '貸出品管理状態(フィルム)
        Enum_M_LendItemMngStatus_4 = 5       '貸出品管理状態(診断書)
        Enum_M_LendItemMngStatus_5 = 6       '貸出品管理状態(その他)
        ''' <summary>
        ''' Members 7 to 11 follow the same numbering against MTM_LENDITEM_KEEPLCT: the suffix _1 to
        ''' _5 is the LENDITEM_CD written into each query.
        ''' </summary>
        Enum_M_LendItemKeepLct_1 = 7         '貸出品保管場所(カルテ)
        Enum_M_LendItemKeepLct_2 = 8         '貸出品保管場所(レセ)
        Enum_M_LendItemKeepLct_3 = 9         '貸出品保管場所(フィルム)
        Enum_M_LendItemKeepLct_4 = 10        '貸出品保管場所(診断書)
        Enum_M_LendItemKeepLct_5 = 11        '貸出品保管場所(その他)
        ''' <summary>
        ''' Only one reminder-status member exists, and its query is fixed to LENDITEM_CD = 1.
        ''' </summary>
        Enum_M_LendItemArgStatus_1 = 12      '貸出品催促状態(カルテ)
        ''' <summary>
        ''' Members 13, 14 and 15 all read XTM_STAFF rows with NONDSP_FLG = 0. Member 14 also
        ''' requires a matching XTM_STAFFDIV row, and 15 requires a matching XTM_STAFFOPK row whose
        ''' FIXED_CD1 is '1'. Members 65 and 98 are the counterparts without the NONDSP_FLG filter.
        ''' </summary>
        Enum_X_Staff_Dsp = 13                'スタッフ
        Enum_X_StaffXDiv_Dsp = 14            'スタッフ
        Enum_X_StaffXOpk_Dsp = 15            '職員マスタ(OPK職員)
        ''' <summary>
        ''' Members 16 and 17 return the same MTM_LENDAIM rows in the same order; 17 adds the
        ''' LENDDAYS column. Member 111 reads a different table, LTM_LENDAIM.
        ''' </summary>
        Enum_M_LendAim = 16                  '貸出目的
        Enum_M_LendAimXDays = 17             '貸出目的
        Enum_M_LendItemLct = 18              '貸出品所在
        ''' <summary>
        ''' Members 19 and 74 both read code and name from XTM_STAFFDIV; only 19 keeps rows with
        ''' NONDSP_FLG = 0.
        ''' </summary>
        Enum_X_StaffDiv_Dsp = 19             '診療区分
        Enum_M_Area = 20                     '地区
        Enum_M_LendItem = 21                 '貸出品
        ''' <summary>
        ''' Besides code and name, its rows carry a short name and FIXED_CD, and they are ordered by
        ''' code alone.
        ''' </summary>
        Enum_M_PostperativeDeceaseDiv = 22   '術後死亡区分
        ''' <summary>
        ''' Members 23, 100 and 101 all read MTM_DEATH_LCT. Member 100 adds FIXED_CD, and 101 also
        ''' drops rows whose FIXED_CD is '1'.
        ''' </summary>
        Enum_M_DeceaseLct = 23               '死亡場所
        ''' <summary>
        ''' Its query orders by CHK_CD only, with no DSPORDER key.
        ''' </summary>
        Enum_X_Chk = 24                      '可否

        'カルテマスタ項目
        Enum_L_MngItem = 25                  'カルテマスタ項目
        ''' <summary>
        ''' Members 26 and 109 return the same four MTM_WARD columns. Member 109 keeps only
        ''' NONDSP_FLG = 0 rows, and 26 adds WARD_NM as a final sort key.
        ''' </summary>
        Enum_M_Ward = 26                     '病棟マスタ
        ''' <summary>
        ''' Member 27 lists only NONDSP_FLG = 0 departments; member 66 reads every MTM_DEPT row with
        ''' the same two columns.
        ''' </summary>
        Enum_M_Dept_Dsp = 27                 '診療科マスタ
        Enum_M_HspAim = 28                   '入院目的区分
        Enum_M_Disease9 = 29                 '疾病名
        Enum_M_DiseaseForm = 30              '病態
        Enum_M_DiseaseForm6DigCd = 31        '病態6桁マスタ
        Enum_M_ExogenousGrp = 32             '外因死大分類
        ''' <summary>
        ''' Members 33 and 37 both return GENDER_CD and GENDER_NM ordered by code, but from two
        ''' tables: XTM_GENDER and MTM_CB_GENDER.
        ''' </summary>
        Enum_X_Gender = 33                   '性別
        Enum_M_CnrRegStatus = 34             '癌登録状況
        Enum_M_DiseaseDiv = 35               '病名区分マスタ
        Enum_M_CaesareanOperation = 36       '帝王切開
        Enum_M_CbGender = 37                 '性別
        Enum_M_BloodType = 38                '血液型
        Enum_M_Rh = 39                       'Rh
        ''' <summary>
        ''' Its query sorts by the score column descending instead of by code, so the highest score
        ''' comes first.
        ''' </summary>
        Enum_M_CbApgarscore = 40             'アプガールスコア
        Enum_M_AborionLct = 41               '流産場所

        Enum_M_PathGrp = 42                  '病理Grpマスタ
        Enum_M_EmergencySevereDiv = 43       '救急重症度区分マスタ
        Enum_M_EmergencyOutMethod = 44       '救急外来来院方法区分マスタ
        Enum_M_EmergencyInMethod = 45        '救急入院搬送マスタ
        ''' <summary>
        ''' Its query returns one row per PREFECTURE_CD found in MTM_ADDRESS, not individual address
        ''' rows.
        ''' </summary>
        Enum_M_Address = 46                  '住所
        Enum_M_Path = 47                     '外部機関マスタ
        ''' <summary>
        ''' Member 48 lists reasons flat. Member 95 lists the same MTM_VARIANCE_REASON rows with
        ''' their large- and medium-group names joined on.
        ''' </summary>
        Enum_M_VarianceReason = 48           '手術バリアンス理由
        Enum_M_VarianceChk = 49              '手術バリアンスチェック
        Enum_M_VarianceType = 50             'クリニカルパスバリアンスタイプ区分

        Enum_M_OpeDiv = 51                   '手術区分
        Enum_M_OpePlanEmrgency = 52          '手術予定緊急
        Enum_M_AsaPsGrp = 53                 'ASA－PS
        Enum_M_Anesthesia = 54               '麻酔
        ''' <summary>
        ''' The second column here is the count value itself rather than a name column; member 56
        ''' has the same shape.
        ''' </summary>
        Enum_M_OpeCnt = 55                   '手術回数
        Enum_M_OpePartCnt = 56               '手術部位数
        ''' <summary>
        ''' Members 57 and 58 return the same column names from two tables, MTM_OPE_ASST_DIV and
        ''' MTM_OPE_ASST_DIV2.
        ''' </summary>
        Enum_M_OpeAsstDiv = 57               '介助者
        Enum_M_OpeAsstDiv2 = 58              '介助者2

        Enum_M_CareDiv = 59                  '治療区分
        Enum_M_CareAsstDiv = 60              '治療介助者

        Enum_M_TestDiv = 61                  '検査区分
        Enum_M_TestAsstDiv = 62              '検査介助者
        ''' <summary>
        ''' Its rows carry ITEM_CD alongside each count. They are ordered by DSPORDER first, unlike
        ''' members 80 and 94, which sort by ITEM_CD first.
        ''' </summary>
        Enum_M_CbDivCnt = 63                 '項目別回数区分

        ''' <summary>
        ''' Returns host names only, one row per distinct HOST_NM.
        ''' </summary>
        Enum_X_Activation = 64               '稼働セッション数項目
        ''' <summary>
        ''' Every XTM_STAFF row, hidden or not; member 13 is the variant restricted to NONDSP_FLG =
        ''' 0.
        ''' </summary>
        Enum_X_Staff = 65                    'スタッフ

        Enum_M_Dept = 66                     '診療科マスタ
        ''' <summary>
        ''' Members 67 and 68 read every row. Members 107 and 108 return the same columns but only
        ''' rows with NONDSP_FLG = 0.
        ''' </summary>
        Enum_M_HspCnl = 67                   '入院経路マスタ
        Enum_M_OutHspCnl = 68                '退院経路マスタ
        Enum_M_OutHspOutcome = 69            '退院時転帰区分
        Enum_M_DoctorDiv = 70                '対診区分マスタ
        Enum_M_OpeDoctorDiv = 71             '手術時医師マスタ
        Enum_M_RegStatus = 72                '登録状況
        Enum_M_DiseaseOutcome = 73           '疾病転帰
        Enum_X_StaffDiv = 74                 '診療区分マスタ
        Enum_M_SmokinChk = 75                '喫煙マスタ
        Enum_M_Nnationality = 76             '国マスタ
        Enum_M_Prefecture = 77               '都道府県マスタ
        Enum_M_PlanEmergency = 78            '予定救急
        Enum_M_HspForm = 79                  '入院形態マスタ

        ''' <summary>
        ''' Rows are sorted by ITEM_CD first, so each item's counts arrive together as one block.
        ''' </summary>
        Enum_M_HspItmCnt = 80                '項目別回数マスタ
        Enum_M_SelfOtherHspDiv = 81          '自他院区分マスタ
        Enum_M_AreaGrp = 82                  '地区Grpマスタ
        Enum_M_MedAgency = 83                '診療科マスタ20140407
        Enum_M_Insurance = 84                '保険マスタ20140407
        Enum_M_InfectionFlg = 85             '感染フラグマスタ20140409
        Enum_M_Allergy = 86                  'アレルギーマスタ20140409
        Enum_M_Job = 87                      '職業マスタ20140409

        Enum_M_MedCostItm = 88               '診療費項目マスタ20140425

        ''' <summary>
        ''' Its query keeps only rows whose ITEM_NM is not blank.
        ''' </summary>
        Enum_M_Asst1Itm = 89                 '介助項目
        ''' <summary>
        ''' Members 90 to 93 read the same columns from MTM_ASST2_ITM. They differ only in
        ''' ITEM_TYPE: '1' for 90, '2' or '3' for 91, '4' for 92 and '5' for 93.
        ''' </summary>
        Enum_M_Asst2Itm1 = 90                '回数・有無項目
        Enum_M_Asst2Itm2 = 91                '回数・有無項目
        Enum_M_Asst2Itm4 = 92                '回数・有無項目
        Enum_M_Asst2Itm5 = 93                '回数・有無項目
        ''' <summary>
        ''' Count rows for all assistance items, in the same ITEM_CD-first order as member 80.
        ''' </summary>
        Enum_M_Asst2Cnt = 94                 '回数・有無項目

        'その他
        Enum_M_VarianceReason2 = 95          '手術バリアンス理由（階層表示）
        ''' <summary>
        ''' Member 96 lists the XTM_STAFFOPK categories themselves. Member 98 lists XTM_STAFF rows
        ''' whose category has FIXED_CD1 = '1', keeping hidden staff that member 15 drops.
        ''' </summary>
        Enum_X_StaffOpk = 96                 '手術実績者
        ''' <summary>
        ''' Only rows with a non-null ITEM_NM are returned.
        ''' </summary>
        Enum_M_Inspect = 97                  '検体マスタ
        Enum_X_StaffXOpk = 98                '手術実績者
        Enum_M_Relation = 99                 '本人との続柄
        Enum_M_DeathLctXFix1 = 100           '死亡場所
        Enum_M_DeathLctXFix1OutOnly = 101    '死亡場所
        Enum_M_WardGrp = 102                 '病棟Grp
        ''' <summary>
        ''' Its query sorts by CAUSE_4GRP_PTN first, so rows of one pattern stay next to each other.
        ''' </summary>
        Enum_M_Cause_4Grp = 103              '死因Grp
        Enum_M_DeathDiv = 104                '死因区分
        Enum_M_LiveTogetherState = 105       '同居状況
        Enum_M_DeptGrp = 106                 '診療科Grp

        Enum_M_HspCnl_Dsp = 107              '入院経路マスタ
        Enum_M_OutHspCnl_Dsp = 108           '退院経路マスタ

        Enum_M_Ward_Dsp = 109                '病棟


        ''' <summary>
        ''' Its query keeps items where neither DIV1TEXT_FLG nor DIV2TEXT_FLG is '1'. Because a SQL
        ''' &lt;&gt; comparison with null is not true, an item with either flag null is also left
        ''' out.
        ''' </summary>
        Enum_L_MngItem_BarCode = 110            'BarCode付きのカルテマスタ項目のみ
        ''' <summary>
        ''' Unlike members 16 and 17, this reads LTM_LENDAIM and also returns LENDAIM_RNM together
        ''' with LENDDAYS.
        ''' </summary>
        Enum_L_LendAim = 111            'A12
        ''' <summary>
        ''' Members 25 and 110 to 117 all return the identical LTM_MNGITEM column list and differ
        ''' only in their WHERE clause. Member 25 has none. 112 needs a combo title. 113 needs a
        ''' division title with text flag '0'. 114 needs no common flag. 115 needs no copy source.
        ''' 116 and 117 each test a single division.
        ''' </summary>
        Enum_L_MngItem_LendCmb = 112            '貸出可としているカルテマスタ項目のみ
        Enum_L_MngItem_DivCmb = 113            '管理項目が定義されているカルテマスタ項目のみ
        Enum_L_MngItem_NoComFlg = 114            '完全同一紙を作成カルテマスタ項目のみ
        Enum_L_MngItem_NoCopy = 115            'コピー元カルテマスタ項目
        Enum_L_MngItem_DivCmb1Only = 116            '管理項目が定義されており、管理項目№１が設定されているカルテマスタ項目のみTEXT_FLG不問
        Enum_L_MngItem_DivCmb2Only = 117            '管理項目が定義されており、管理項目№２が設定されているカルテマスタ項目のみTEXT_FLG不問

    End Enum

    '定義済SQL
    Private strSql() As String

    'コンストラクタ
    Public Sub New()
        ' An upper bound of 117 gives slots 0 to 117, matching the highest Enum_ComboType value.
        ' An enum member above 117 would throw IndexOutOfRangeException when assigned below.
        ReDim strSql(117)

        '初期化
        strSql(0) = String.Empty
        ' Slot 0 matches no member and holds an empty string. Every other slot is keyed by an enum
        ' member rather than a literal number, so statement order is free. Every member currently
        ' has an assignment; a member without one would leave its slot as Nothing for getCombo to
        ' pass on.
        strSql(Enum_ComboType.Enum_M_MedAgencyGrp) = "SELECT MED_AGENCY_GRP_CD, MED_AGENCY_GRP_NM FROM MTM_MED_AGENCY_GRP ORDER BY DSPORDER, MED_AGENCY_GRP_CD"    '診療科Grp

        ' The five management-status queries differ only in the literal LENDITEM_CD and return
        ' FIXED_CD1 with code and name. Ties in DSPORDER fall back to MNGSTATUS_CD, so the list
        ' order does not depend on the database.
        strSql(Enum_ComboType.Enum_M_LendItemMngStatus_1) = "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 1 ORDER BY DSPORDER,MNGSTATUS_CD"    '貸出品管理状態(カルテ=1)
        strSql(Enum_ComboType.Enum_M_LendItemMngStatus_2) = "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 2 ORDER BY DSPORDER,MNGSTATUS_CD"    '貸出品管理状態(レセ=2)
        strSql(Enum_ComboType.Enum_M_LendItemMngStatus_3) = "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 3 ORDER BY DSPORDER,MNGSTATUS_CD"    '貸出品管理状態(フィルム=3)
        strSql(Enum_ComboType.Enum_M_LendItemMngStatus_4) = "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 4 ORDER BY DSPORDER,MNGSTATUS_CD"    '貸出品管理状態(診断書=4)
        strSql(Enum_ComboType.Enum_M_LendItemMngStatus_5) = "SELECT MNGSTATUS_CD,MNGSTATUS_NM,FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS WHERE LENDITEM_CD = 5 ORDER BY DSPORDER,MNGSTATUS_CD"    '貸出品管理状態(その他=5)

        ' Same pattern for storage locations: literal LENDITEM_CD 1 to 5, without a FIXED_CD1
        ' column.
        strSql(Enum_ComboType.Enum_M_LendItemKeepLct_1) = "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 1 ORDER BY DSPORDER,KEEPLCT_CD"    '貸出品保管場所(カルテ)
        strSql(Enum_ComboType.Enum_M_LendItemKeepLct_2) = "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 2 ORDER BY DSPORDER,KEEPLCT_CD"    '貸出品保管場所(レセ)
        strSql(Enum_ComboType.Enum_M_LendItemKeepLct_3) = "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 3 ORDER BY DSPORDER,KEEPLCT_CD"    '貸出品保管場所(フィルム)
        strSql(Enum_ComboType.Enum_M_LendItemKeepLct_4) = "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 4 ORDER BY DSPORDER,KEEPLCT_CD"    '貸出品保管場所(診断書)
        strSql(Enum_ComboType.Enum_M_LendItemKeepLct_5) = "SELECT KEEPLCT_CD,KEEPLCT_NM FROM MTM_LENDITEM_KEEPLCT WHERE LENDITEM_CD = 5 ORDER BY DSPORDER,KEEPLCT_CD"    '貸出品保管場所(その他)

        ' Reminder statuses only for LENDITEM_CD 1, ordered by DSPORDER then code.
        strSql(Enum_ComboType.Enum_M_LendItemArgStatus_1) = "SELECT ARG_STATUS_CD,ARG_STATUS_NM FROM MTM_LENDITEM_ARG_STATUS WHERE LENDITEM_CD = 1 ORDER BY DSPORDER,ARG_STATUS_CD"    '貸出品催促状態(カルテ)

        ' NONDSP_FLG is both filtered to 0 and returned, so every row of this result holds 0 in
        ' that column.
        strSql(Enum_ComboType.Enum_X_Staff_Dsp) = "SELECT STAFF_CD,STAFF_NM,NONDSP_FLG FROM XTM_STAFF WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,STAFF_CD"    'スタッフ
        ' The comma join with an equality in WHERE acts as an inner join. Staff whose STAFFDIV_CD
        ' is null or has no XTM_STAFFDIV row are left out. Only XTM_STAFF columns are returned, so
        ' the join serves purely as a filter.
        strSql(Enum_ComboType.Enum_X_StaffXDiv_Dsp) = "SELECT XTM_STAFF.STAFF_CD,XTM_STAFF.STAFF_NM,XTM_STAFF.NONDSP_FLG,XTM_STAFF.STAFFDIV_CD FROM XTM_STAFF,XTM_STAFFDIV WHERE XTM_STAFF.STAFFDIV_CD = XTM_STAFFDIV.STAFFDIV_CD AND XTM_STAFF.NONDSP_FLG = 0 ORDER BY XTM_STAFF.DSPORDER,XTM_STAFF.STAFF_CD"     '診療区分でのスタッフ
        ' The inner join to XTM_STAFFOPK keeps only visible staff whose category row has FIXED_CD1
        ' = '1', compared as text. The FIXED_CD1 column in the result is therefore '1' on every
        ' row.
        strSql(Enum_ComboType.Enum_X_StaffXOpk_Dsp) = "SELECT XTM_STAFF.STAFF_CD,XTM_STAFF.STAFF_NM,XTM_STAFF.STAFFOPK_CD,XTM_STAFFOPK.FIXED_CD1 FROM XTM_STAFF,XTM_STAFFOPK WHERE XTM_STAFF.STAFFOPK_CD = XTM_STAFFOPK.STAFFOPK_CD AND XTM_STAFF.NONDSP_FLG = 0 AND XTM_STAFFOPK.FIXED_CD1 = '1' ORDER BY XTM_STAFF.DSPORDER,XTM_STAFF.STAFF_CD"    '手術実績者込みの職員マスタを表示

        strSql(Enum_ComboType.Enum_M_LendAim) = "SELECT LENDAIM_CD,LENDAIM_NM FROM MTM_LENDAIM ORDER BY DSPORDER,LENDAIM_CD"    '貸出目的
        ' Same rows and order as the member 16 query, with LENDDAYS added as a third column.
        strSql(Enum_ComboType.Enum_M_LendAimXDays) = "SELECT LENDAIM_CD,LENDAIM_NM,LENDDAYS FROM MTM_LENDAIM ORDER BY DSPORDER,LENDAIM_CD"    '貸出目的
        ' Lent-item locations, ordered by DSPORDER then LCT_CD.
        strSql(Enum_ComboType.Enum_M_LendItemLct) = "SELECT LCT_CD,LCT_NM FROM MTM_LENDITEM_LCT ORDER BY DSPORDER,LCT_CD"     '貸出品所在

        ' Only staff divisions with NONDSP_FLG = 0; member 74 reads the same table without this
        ' filter.
        strSql(Enum_ComboType.Enum_X_StaffDiv_Dsp) = "SELECT STAFFDIV_CD,STAFFDIV_NM FROM XTM_STAFFDIV WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,STAFFDIV_CD"    '診療区分
        strSql(Enum_ComboType.Enum_M_Area) = "SELECT AREA_CD, AREA_NM FROM MTM_AREA ORDER BY DSPORDER, AREA_CD"    '地区
        ' Items with a null name are excluded. There is no DSPORDER key, so ordering is by code
        ' alone.
        strSql(Enum_ComboType.Enum_M_LendItem) = "SELECT LENDITEM_CD,LENDITEM_NM FROM MTM_LENDITEM WHERE LENDITEM_NM IS NOT NULL ORDER BY LENDITEM_CD"    '貸出品
        ' Returns a short name and FIXED_CD in addition to code and name, ordered by code only.
        strSql(Enum_ComboType.Enum_M_PostperativeDeceaseDiv) = "SELECT AFTER_OPE_DEATH_DIV_CD,AFTER_OPE_DEATH_DIV_NM,AFTER_OPE_DEATH_DIV_RNM,FIXED_CD FROM MTM_AFTER_OPE_DEATH_DIV ORDER BY AFTER_OPE_DEATH_DIV_CD"    '術後死亡区分
        strSql(Enum_ComboType.Enum_M_DeceaseLct) = "SELECT DEATH_LCT_CD,DEATH_LCT_NM FROM MTM_DEATH_LCT ORDER BY DSPORDER,DEATH_LCT_CD"    '死亡場所
        ' Unlike most queries here, it has no display-order key, so rows follow CHK_CD.
        strSql(Enum_ComboType.Enum_X_Chk) = "SELECT CHK_CD,CHK_NM FROM XTM_CHK ORDER BY CHK_CD"

        'カルテマスタ項目
        strSql(Enum_ComboType.Enum_L_MngItem) = "SELECT " _
                                                & "M.MNGITEM_CD," _
                                                & "M.MNGITEM_NM," _
                                                & "S.MNGITEM_NM AS MNGITEM_COPY_NM," _
                                                & "M.MNGITEM_RNM," _
                                                & "M.MNGITEM_GRP_CD," _
                                                & "M.DIV1TITLE," _
                                                & "M.DIV1TITLE_RNM," _
                                                & "M.DIV1TEXT_FLG," _
                                                & "M.DIV2TITLE," _
                                                & "M.DIV2TITLE_RNM," _
                                                & "M.DIV2TEXT_FLG," _
                                                & "M.DATE1TITLE," _
                                                & "M.DATE1TITLE_RNM," _
                                                & "M.DATE1NEED_FLG," _
                                                & "M.DATE2TITLE," _
                                                & "M.DATE2TITLE_RNM," _
                                                & "M.DATE2NEED_FLG," _
                                                & "M.DOCTORDSP_FLG," _
                                                & "M.BYOREKITITLE," _
                                                & "M.BYOREKITITLE_RNM," _
                                                & "M.BYOREKINONEED_FLG," _
                                                & "M.MNGITEMCMB1TITLE," _
                                                & "M.MNGITEMCMB1TITLE_RNM," _
                                                & "M.MNGITEMCMB2TITLE," _
                                                & "M.MNGITEMCMB2TITLE_RNM," _
                                                & "M.MNGITEMTEXT1TITLE," _
                                                & "M.MNGITEMTEXT1TITLE_RNM," _
                                                & "M.MNGITEMTEXT2TITLE," _
                                                & "M.MNGITEMTEXT2TITLE_RNM," _
                                                & "M.MNGITEMTEXT3TITLE," _
                                                & "M.MNGITEMTEXT3TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE," _
                                                & "M.MNGITEMCHK1TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE1," _
                                                & "M.MNGITEMCHK2TITLE," _
                                                & "M.MNGITEMCHK2TITLE_RNM," _
                                                & "M.MNGITEMCHK2TITLE1," _
                                                & "M.MNGITEMCHK3TITLE," _
                                                & "M.MNGITEMCHK3TITLE_RNM," _
                                                & "M.MNGITEMCHK3TITLE1," _
                                                & "M.MNGITEMCHK4TITLE," _
                                                & "M.MNGITEMCHK4TITLE_RNM," _
                                                & "M.MNGITEMCHK4TITLE1," _
                                                & "M.COLOR_CD_R," _
                                                & "M.COLOR_CD_G," _
                                                & "M.COLOR_CD_B," _
                                                & "M.DSPORDER," _
                                                & "M.FIXED_CD1," _
                                                & "M.PATIENT_NO_SET_FLG," _
                                                & "M.PATIENT_NO_STA_POS," _
                                                & "M.PATIENT_NO_DIGITS," _
                                                & "M.DUPLICATION_CHK_FLG," _
                                                & "M.MNGITEM_COM_FLG," _
                                                & "M.MNGITEM_COPY_CD" _
                                                & " FROM LTM_MNGITEM M LEFT JOIN" _
                                                & " LTM_MNGITEM S ON" _
                                                & " M.MNGITEM_COPY_CD=S.MNGITEM_CD" _
                                                & " ORDER BY M.DSPORDER, M.MNGITEM_CD"       'カルテマスタ項目
        ' WARD_NM is a third sort key after DSPORDER and WARD_CD. The member 109 query near the
        ' end omits it and filters NONDSP_FLG = 0.
        strSql(Enum_ComboType.Enum_M_Ward) = "SELECT WARD_CD,WARD_NM,WARD_RNM,SEVERE_DIV FROM MTM_WARD ORDER BY DSPORDER,WARD_CD,WARD_NM"    '病棟マスタ
        strSql(Enum_ComboType.Enum_M_Dept_Dsp) = "SELECT DEPT_CD,DEPT_NM FROM MTM_DEPT WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,DEPT_CD"    '診療科マスタ
        ' FIXED_CD and the short name travel with each row; there is no NONDSP_FLG filter.
        strSql(Enum_ComboType.Enum_M_HspAim) = "SELECT HSP_AIM_CD,HSP_AIM_NM,HSP_AIM_RNM,FIXED_CD FROM MTM_HSP_AIM ORDER BY DSPORDER,HSP_AIM_CD"    '入院目的区分
        ' No WHERE clause and no DSPORDER: every MTM_DISEASE9 row, sorted by code, with its three
        ' group codes.
        strSql(Enum_ComboType.Enum_M_Disease9) = "SELECT DISEASE_CD,DISEASE_NM,DISEASE_KNM,GRP_CD1,GRP_CD2,GRP_CD3 FROM MTM_DISEASE9 ORDER BY DISEASE_CD"    '疾病名
        ' Returns the English name and the MNG_DIV and MNG_NO pair with each form, sorted by
        ' FORM_CD.
        strSql(Enum_ComboType.Enum_M_DiseaseForm) = "SELECT FORM_CD,FORM_NM,FORM_ENGLISHNM,MNG_DIV,MNG_NO FROM MTM_DISEASE_FORM ORDER BY FORM_CD"   '病態マスタ
        strSql(Enum_ComboType.Enum_M_DiseaseForm6DigCd) = "SELECT FORM6_CD,FORM6_NM FROM MTM_DISEASE_FORM_6DIG_CD ORDER BY FORM6_CD"   '病態6桁マスタ
        ' Besides code and name, returns CAUSE_L_GRP_CD, CAUSE_4GRP_PTN and DEATH_GRP_CD.
        ' CAUSE_4GRP_PTN is also the leading sort key of the member 103 query.
        strSql(Enum_ComboType.Enum_M_ExogenousGrp) = "SELECT CAUSE_GRP_CD,CAUSE_GRP_NM,CAUSE_L_GRP_CD,CAUSE_4GRP_PTN,DEATH_GRP_CD FROM MTM_CAUSE_GRP ORDER BY CAUSE_GRP_CD"    '外因死大分類
        strSql(Enum_ComboType.Enum_X_Gender) = "SELECT GENDER_CD, GENDER_NM FROM XTM_GENDER ORDER BY GENDER_CD"    '性別
        strSql(Enum_ComboType.Enum_M_CnrRegStatus) = "SELECT REG_STATUS_CD,REG_STATUS_NM,REG_STATUS_RNM,FIXED_CD FROM MTM_CNR_REG_STATUS ORDER BY DSPORDER, REG_STATUS_CD"   '癌登録状況
        ' DSPORDER is returned as a column as well as used as the first sort key.
        strSql(Enum_ComboType.Enum_M_DiseaseDiv) = "SELECT DISEASE_DIV_CD,DISEASE_DIV_NM,DISEASE_DIV_RNM,FIXED_CD,DSPORDER FROM MTM_DISEASE_DIV ORDER BY DSPORDER, DISEASE_DIV_CD"   '病名区分マスタ
        strSql(Enum_ComboType.Enum_M_CaesareanOperation) = "SELECT CHK_CD,CHK_NM FROM MTM_CAESAREAN_OPERATION ORDER BY CHK_CD"    '帝王切開
        strSql(Enum_ComboType.Enum_M_CbGender) = "SELECT GENDER_CD, GENDER_NM FROM MTM_CB_GENDER ORDER BY GENDER_CD"    '性別
        strSql(Enum_ComboType.Enum_M_BloodType) = "SELECT BLOODTYPE_CD,BLOODTYPE_NM FROM MTM_BLOODTYPE ORDER BY BLOODTYPE_CD"   '血液型
        strSql(Enum_ComboType.Enum_M_Rh) = "SELECT RH_CD,RH_NM FROM MTM_RH ORDER BY RH_CD"    'Rh
        ' Sorted by APGARSCORE descending instead of by code, and the second column is the score
        ' itself rather than a name.
        strSql(Enum_ComboType.Enum_M_CbApgarscore) = "SELECT APGARSCORE_CD,APGARSCORE FROM MTM_CB_APGARSCORE ORDER BY APGARSCORE DESC"    'アプガールスコア
        strSql(Enum_ComboType.Enum_M_AborionLct) = "SELECT SB_LCT_CD,SB_LCT_NM FROM MTM_CB_SB_LCT ORDER BY DSPORDER,SB_LCT_CD"   '流産場所

        ' Like members 43 to 45 below, DSPORDER is returned as a third column as well as being the
        ' sort key.
        strSql(Enum_ComboType.Enum_M_PathGrp) = "SELECT PATH_GRP_CD,PATH_GRP_NM,DSPORDER FROM MTM_PATH_GRP ORDER BY DSPORDER,PATH_GRP_CD"    '病理Grpマスタ
        strSql(Enum_ComboType.Enum_M_EmergencySevereDiv) = "SELECT SEVERE_DIV_CD,SEVERE_DIV_NM,DSPORDER FROM MTM_EMERGENCY_SEVERE_DIV ORDER BY DSPORDER,SEVERE_DIV_CD"    '救急重症度区分マスタ
        strSql(Enum_ComboType.Enum_M_EmergencyOutMethod) = "SELECT OUT_METHOD_CD,OUT_METHOD_NM,DSPORDER FROM MTM_EMERGENCY_OUT_METHOD ORDER BY DSPORDER,OUT_METHOD_CD"    '救急外来来院方法区分マスタ
        strSql(Enum_ComboType.Enum_M_EmergencyInMethod) = "SELECT IN_METHOD_CD,IN_METHOD_NM,DSPORDER FROM MTM_EMERGENCY_IN_METHOD ORDER BY DSPORDER,IN_METHOD_CD"    '救急入院搬送マスタ
        ' The derived table groups MTM_ADDRESS by PREFECTURE_CD so each prefecture appears once.
        ' MIN picks one name and the smallest DSPORDER among its rows. For example, three address
        ' rows sharing prefecture code 13 with DSPORDER 5, 2 and 9 collapse into one row sorted as
        ' if its DSPORDER were 2.
        strSql(Enum_ComboType.Enum_M_Address) = "SELECT AD.PREFECTURE_CD, AD.PREFECTURE_NM FROM (SELECT PREFECTURE_CD,MIN(PREFECTURE_NM) AS PREFECTURE_NM, MIN(DSPORDER) AS DSPORDER FROM MTM_ADDRESS GROUP BY PREFECTURE_CD) AD ORDER BY DSPORDER, PREFECTURE_CD"   '住所
        ' Only rows with NONDSP_FLG = 0 are listed.
        strSql(Enum_ComboType.Enum_M_Path) = "SELECT PATH_CD,PATH_NM FROM MTM_PATH WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,PATH_CD"    '外部機関マスタ
        ' A flat list of reasons; member 95 returns the same reasons with group names.
        strSql(Enum_ComboType.Enum_M_VarianceReason) = "SELECT REASON_CD,REASON_NM FROM MTM_VARIANCE_REASON ORDER BY DSPORDER,REASON_CD"    '手術バリアンス理由
        strSql(Enum_ComboType.Enum_M_VarianceChk) = "SELECT VARIANCE_CHK_CD,VARIANCE_CHK_NM FROM MTM_VARIANCE_CHK ORDER BY DSPORDER,VARIANCE_CHK_CD"    '手術バリアンスチェック
        strSql(Enum_ComboType.Enum_M_VarianceType) = "SELECT VARIANCE_TYPE_CD,VARIANCE_TYPE_NM FROM MTM_VARIANCE_TYPE ORDER BY DSPORDER,VARIANCE_TYPE_CD"    'クリニカルパスバリアンスタイプ区分

        ' FIXED_CD and FIXED_CD2 both accompany each row, and DSPORDER is returned as well as
        ' sorted on.
        strSql(Enum_ComboType.Enum_M_OpeDiv) = "SELECT OPE_DIV_CD,OPE_DIV_NM,OPE_DIV_RNM,FIXED_CD,FIXED_CD2,DSPORDER FROM MTM_OPE_DIV ORDER BY DSPORDER,OPE_DIV_CD"    '手術区分
        ' Plain code order. Member 78's query reads a different table, MTM_PLAN_EMERGENCY, with
        ' the same column names.
        strSql(Enum_ComboType.Enum_M_OpePlanEmrgency) = "SELECT PLAN_EMERGENCY_CD,PLAN_EMERGENCY_NM FROM MTM_OPE_PLAN_EMERGENCY ORDER BY PLAN_EMERGENCY_CD"    '手術予定緊急
        strSql(Enum_ComboType.Enum_M_AsaPsGrp) = "SELECT ASA_PS_GRP_CD,ASA_PS_GRP_NM FROM MTM_ASA_PS_GRP ORDER BY DSPORDER,ASA_PS_GRP_CD"    'ASA－PS
        strSql(Enum_ComboType.Enum_M_Anesthesia) = "SELECT ANESTHESIA_CD,ANESTHESIA_NM FROM MTM_ANESTHESIA ORDER BY DSPORDER,ANESTHESIA_CD"    '麻酔
        ' The second column is the count value, and the list is in code order.
        strSql(Enum_ComboType.Enum_M_OpeCnt) = "SELECT OPE_COUNT_CD,OPE_COUNT FROM MTM_OPE_CNT ORDER BY OPE_COUNT_CD"    '手術回数
        strSql(Enum_ComboType.Enum_M_OpePartCnt) = "SELECT OPE_PART_CD,OPE_PART FROM MTM_OPE_PART_CNT ORDER BY OPE_PART_CD"    '手術部位数
        strSql(Enum_ComboType.Enum_M_OpeAsstDiv) = "SELECT OPE_ASST_DIV_CD,OPE_ASST_DIV_NM FROM MTM_OPE_ASST_DIV ORDER BY DSPORDER,OPE_ASST_DIV_CD"    '介助者
        strSql(Enum_ComboType.Enum_M_OpeAsstDiv2) = "SELECT OPE_ASST_DIV_CD,OPE_ASST_DIV_NM FROM MTM_OPE_ASST_DIV2 ORDER BY DSPORDER,OPE_ASST_DIV_CD"    '介助者2

        ' Same column shape as the member 61 query: code, name, short name, FIXED_CD and DSPORDER.
        strSql(Enum_ComboType.Enum_M_CareDiv) = "SELECT CARE_DIV_CD,CARE_DIV_NM,CARE_DIV_RNM,FIXED_CD,DSPORDER FROM MTM_CARE_DIV ORDER BY DSPORDER,CARE_DIV_CD"    '治療区分
        strSql(Enum_ComboType.Enum_M_CareAsstDiv) = "SELECT CARE_ASST_DIV_CD,CARE_ASST_DIV_NM FROM MTM_CARE_ASST_DIV ORDER BY DSPORDER,CARE_ASST_DIV_CD"    '治療介助者

        strSql(Enum_ComboType.Enum_M_TestDiv) = "SELECT TEST_DIV_CD,TEST_DIV_NM,TEST_DIV_RNM,FIXED_CD,DSPORDER FROM MTM_TEST_DIV ORDER BY DSPORDER,TEST_DIV_CD"    '検査区分
        strSql(Enum_ComboType.Enum_M_TestAsstDiv) = "SELECT TEST_ASST_DIV_CD,TEST_ASST_DIV_NM FROM MTM_TEST_ASST_DIV ORDER BY DSPORDER,TEST_ASST_DIV_CD"    '検査介助者
        ' Ordered by DSPORDER, then ITEM_CD, then CNT_CD. Display order dominates, so counts of
        ' different items can interleave when their DSPORDER values differ.
        strSql(Enum_ComboType.Enum_M_CbDivCnt) = "SELECT CNT_CD,CNT_NM,ITEM_CD FROM MTM_CB_DIV_CNT ORDER BY DSPORDER,ITEM_CD,CNT_CD"    '項目別回数区分

        ' GROUP BY on the only selected column acts as a distinct list: one row per host name, in
        ' alphabetical order, however many XTM_ACTIVATION rows share it.
        strSql(Enum_ComboType.Enum_X_Activation) = "SELECT HOST_NM FROM XTM_ACTIVATION GROUP BY HOST_NM ORDER BY HOST_NM"    '稼働セッション数項目
        ' Every staff row, hidden ones included, with code and name only.
        strSql(Enum_ComboType.Enum_X_Staff) = "SELECT STAFF_CD,STAFF_NM FROM XTM_STAFF ORDER BY DSPORDER,STAFF_CD"    'スタッフ

        ' Every MTM_DEPT row; member 27 is the variant limited to NONDSP_FLG = 0.
        strSql(Enum_ComboType.Enum_M_Dept) = "SELECT DEPT_CD,DEPT_NM FROM MTM_DEPT ORDER BY DSPORDER,DEPT_CD"    '診療科マスタ
        ' FIXED_CD3 is returned alongside FIXED_CD. There is no NONDSP_FLG filter here; the member
        ' 107 query adds one.
        strSql(Enum_ComboType.Enum_M_HspCnl) = "SELECT HSP_CNL_CD,HSP_CNL_NM,HSP_CNL_RNM,FIXED_CD,FIXED_CD3 FROM MTM_HSP_CNL ORDER BY DSPORDER,HSP_CNL_CD"    '入院経路マスタ
        ' Discharge routes with the same shape as member 67; member 108 is the filtered
        ' counterpart.
        strSql(Enum_ComboType.Enum_M_OutHspCnl) = "SELECT OUT_HSP_CNL_CD,OUT_HSP_CNL_NM,OUT_HSP_CNL_RNM,FIXED_CD,FIXED_CD3 FROM MTM_OUT_HSP_CNL ORDER BY DSPORDER,OUT_HSP_CNL_CD"    '退院経路マスタ
        strSql(Enum_ComboType.Enum_M_OutHspOutcome) = "SELECT OUT_HSP_OUTCOME_CD,OUT_HSP_OUTCOME_NM,OUT_HSP_OUTCOME_RNM,FIXED_CD FROM MTM_OUT_HSP_OUTCOME ORDER BY DSPORDER,OUT_HSP_OUTCOME_CD"    '退院時転帰区分
        strSql(Enum_ComboType.Enum_M_DoctorDiv) = "SELECT DOCTOR_DIV_CD,DOCTOR_DIV_NM,DOCTOR_DIV_RNM FROM MTM_DOCTOR_DIV ORDER BY DSPORDER,DOCTOR_DIV_CD"    '対診区分マスタ
        strSql(Enum_ComboType.Enum_M_OpeDoctorDiv) = "SELECT OPE_DOCTOR_DIV_CD,OPE_DOCTOR_DIV_NM,FIXED_CD FROM MTM_OPE_DOCTOR_DIV ORDER BY DSPORDER,OPE_DOCTOR_DIV_CD"    '手術時医師マスタ
        ' Returns FIXED_CD1 rather than FIXED_CD, unlike the cancer-registration status query of
        ' member 34.
        strSql(Enum_ComboType.Enum_M_RegStatus) = "SELECT REG_STATUS_CD,REG_STATUS_NM,REG_STATUS_RNM,FIXED_CD1 FROM MTM_REG_STATUS ORDER BY DSPORDER, REG_STATUS_CD"    '登録状況
        strSql(Enum_ComboType.Enum_M_DiseaseOutcome) = "SELECT DISEASE_OUTCOME_CD,DISEASE_OUTCOME_NM,DISEASE_OUTCOME_RNM,FIXED_CD FROM MTM_DISEASE_OUTCOME ORDER BY DSPORDER,DISEASE_OUTCOME_CD"    '疾病転帰
        ' All staff divisions, hidden ones included.
        strSql(Enum_ComboType.Enum_X_StaffDiv) = "SELECT STAFFDIV_CD,STAFFDIV_NM FROM XTM_STAFFDIV ORDER BY DSPORDER,STAFFDIV_CD"    '診療区分マスタ
        ' Sorted by code only, without a display-order key.
        strSql(Enum_ComboType.Enum_M_SmokinChk) = "SELECT SMOKING_CHK_CD,SMOKING_CHK_NM FROM MTM_SMOKING_CHK ORDER BY SMOKING_CHK_CD"     '喫煙マスタ
        strSql(Enum_ComboType.Enum_M_Nnationality) = "SELECT NATIONALITY_CD,NATIONALITY_NM FROM MTM_NATIONALITY ORDER BY DSPORDER,NATIONALITY_CD"    '国マスタ
        strSql(Enum_ComboType.Enum_M_Prefecture) = "SELECT PREFECTURE_CD,PREFECTURE_NM FROM MTM_PREFECTURE ORDER BY DSPORDER,PREFECTURE_CD"    '都道府県マスタ
        ' Code order only; a different table from the one read for member 52, despite the same
        ' column names.
        strSql(Enum_ComboType.Enum_M_PlanEmergency) = "SELECT PLAN_EMERGENCY_CD,PLAN_EMERGENCY_NM FROM MTM_PLAN_EMERGENCY ORDER BY PLAN_EMERGENCY_CD"    '予定救急
        strSql(Enum_ComboType.Enum_M_HspForm) = "SELECT HSP_FORM_CD,HSP_FORM_NM,HSP_FORM_RNM,FIXED_CD FROM MTM_HSP_FORM ORDER BY DSPORDER,HSP_FORM_CD"    '入院形態マスタ

        ' ITEM_CD leads both the column list and the sort. Rows therefore arrive grouped per item,
        ' ordered by DSPORDER then CNT_CD within each item. The member 94 query has the same
        ' shape.
        strSql(Enum_ComboType.Enum_M_HspItmCnt) = "SELECT ITEM_CD,CNT_CD,CNT_NM FROM MTM_HSP_ITM_CNT ORDER BY ITEM_CD,DSPORDER,CNT_CD"    '項目別回数マスタ
        ' The name column here is SELF_OTHER_HSP_DIV, which has no _NM suffix.
        strSql(Enum_ComboType.Enum_M_SelfOtherHspDiv) = "SELECT SELF_OTHER_HSP_DIV_CD,SELF_OTHER_HSP_DIV FROM MTM_SELF_OTHER_HSP_DIV ORDER BY SELF_OTHER_HSP_DIV_CD"    '自他院区分マスタ
        strSql(Enum_ComboType.Enum_M_AreaGrp) = "SELECT AREA_GRP_CD,AREA_GRP_NM FROM MTM_AREA_GRP ORDER BY DSPORDER,AREA_GRP_CD"     '地区Grpマスタ
        strSql(Enum_ComboType.Enum_M_MedAgency) = "SELECT MED_AGENCY_CD,MED_AGENCY_NM FROM MTM_MED_AGENCY ORDER BY DSPORDER,MED_AGENCY_CD"    '診療科マスタ20140407
        strSql(Enum_ComboType.Enum_M_Insurance) = "SELECT INSURANCE_CD,INSURANCE_NM FROM MTM_INSURANCE ORDER BY DSPORDER,INSURANCE_CD"    '保険マスタ20140407
        ' Code order only, with no display-order key.
        strSql(Enum_ComboType.Enum_M_InfectionFlg) = "SELECT INFECTION_FLG_CD,INFECTION_FLG_NM FROM MTM_INFECTION_FLG ORDER BY INFECTION_FLG_CD"    '感染フラグマスタ20140409
        strSql(Enum_ComboType.Enum_M_Allergy) = "SELECT ALLERGY_CD,ALLERGY_NM FROM MTM_ALLERGY ORDER BY DSPORDER,ALLERGY_CD"    'アレルギーマスタ20140409
        strSql(Enum_ComboType.Enum_M_Job) = "SELECT JOB_CD,JOB_NM FROM MTM_JOB ORDER BY DSPORDER,JOB_CD"    '職業マスタ20140409
        ' Code order only, with no display-order key.
        strSql(Enum_ComboType.Enum_M_MedCostItm) = "SELECT MED_COST_CD,MED_COST_NM FROM MTM_MED_COST_ITM ORDER BY MED_COST_CD"    '診療費項目マスタ20140425

        '介助者関連
        strSql(Enum_ComboType.Enum_M_Asst1Itm) = "SELECT ITEM_CD,GRP_CD,ITEM_NM FROM MTM_ASST1_ITM WHERE ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"   '介助項目
        ' The blank-name test ITEM_NM <> '' also excludes rows whose ITEM_NM is null, because a
        ' comparison with null is not true in SQL. Only ITEM_TYPE '1' is kept.
        strSql(Enum_ComboType.Enum_M_Asst2Itm1) = "SELECT ITEM_CD,ITEM_NM,SPT_FIELD_NM FROM MTM_ASST2_ITM WHERE ITEM_TYPE='1' AND ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"   '回数・有無項目
        ' IN ('2','3') puts two item types into one list; like the other type tests, the values
        ' are compared as text.
        strSql(Enum_ComboType.Enum_M_Asst2Itm2) = "SELECT ITEM_CD,ITEM_NM,SPT_FIELD_NM FROM MTM_ASST2_ITM WHERE ITEM_TYPE IN ('2','3') AND ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"   '回数・有無項目
        ' Same columns as the two queries above, restricted to ITEM_TYPE '4'.
        strSql(Enum_ComboType.Enum_M_Asst2Itm4) = "SELECT ITEM_CD,ITEM_NM,SPT_FIELD_NM FROM MTM_ASST2_ITM WHERE ITEM_TYPE='4' AND ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"   '回数・有無項目
        ' Same columns again, restricted to ITEM_TYPE '5'.
        strSql(Enum_ComboType.Enum_M_Asst2Itm5) = "SELECT ITEM_CD,ITEM_NM,SPT_FIELD_NM FROM MTM_ASST2_ITM WHERE ITEM_TYPE='5' AND ITEM_NM <> '' ORDER BY DSPORDER,ITEM_CD"   '回数・有無項目
        ' Counts for every assistance item, grouped by ITEM_CD, then ordered by DSPORDER and
        ' CNT_CD within each item.
        strSql(Enum_ComboType.Enum_M_Asst2Cnt) = "SELECT ITEM_CD,CNT_CD,CNT_NM FROM MTM_ASST2_CNT ORDER BY ITEM_CD,DSPORDER,CNT_CD"   '回数・有無項目

        'その他
        '↓時間がかかるSQLだが、コンテンツ取得時しか発行されないため一先ずOK
        strSql(Enum_ComboType.Enum_M_VarianceReason2) = "SELECT REASON_CD,L_GRP_NM,M_GRP_NM,REASON_NM" _
                                                      & " FROM MTM_VARIANCE_REASON" _
                                                      & " INNER JOIN MTM_VARIANCE_REASON_LGRP " _
                                                      & " ON " _
                                                      & " SUBSTRING(MTM_VARIANCE_REASON.REASON_CD,1,1) = MTM_VARIANCE_REASON_LGRP.L_GRP_CD" _
                                                      & " INNER JOIN MTM_VARIANCE_REASON_MGRP " _
                                                      & " ON " _
                                                      & " SUBSTRING(MTM_VARIANCE_REASON.REASON_CD,1,3) = MTM_VARIANCE_REASON_MGRP.M_GRP_CD" _
                                                      & " ORDER BY M_GRP_CD,L_GRP_CD,MTM_VARIANCE_REASON_LGRP.DSPORDER,REASON_CD " '手術バリアンス理由（階層表示）

        ' Lists the staff-category rows themselves, with FIXED_CD1 so callers can see which ones
        ' count for the joins used by members 15 and 98.
        strSql(Enum_ComboType.Enum_X_StaffOpk) = "SELECT STAFFOPK_CD,STAFFOPK_NM,FIXED_CD1 FROM XTM_STAFFOPK ORDER BY DSPORDER,STAFFOPK_CD"       '手術実績者
        ' Rows with a null ITEM_NM are left out; DSPORDER is also returned.
        strSql(Enum_ComboType.Enum_M_Inspect) = "SELECT INSPECT_CD,GRP_NM,ITEM_NM,ITEM_RNM,DOCTOR_NM,DSPORDER FROM MTM_INSPECT WHERE ITEM_NM IS NOT NULL ORDER BY DSPORDER,INSPECT_CD"       '検体マスタ
        ' Same join and FIXED_CD1 = '1' condition as the member 15 query, but hidden staff are
        ' kept and only code and name are returned.
        strSql(Enum_ComboType.Enum_X_StaffXOpk) = "SELECT XTM_STAFF.STAFF_CD,XTM_STAFF.STAFF_NM FROM XTM_STAFF,XTM_STAFFOPK WHERE XTM_STAFF.STAFFOPK_CD = XTM_STAFFOPK.STAFFOPK_CD AND XTM_STAFFOPK.FIXED_CD1 = '1' ORDER BY XTM_STAFF.DSPORDER,XTM_STAFF.STAFF_CD"       '手術実績者
        strSql(Enum_ComboType.Enum_M_Relation) = "SELECT RELATION_CD,RELATION_NM FROM MTM_RELATION ORDER BY DSPORDER,RELATION_CD"    '本人との続柄
        ' Like member 23 but with FIXED_CD added to each row.
        strSql(Enum_ComboType.Enum_M_DeathLctXFix1) = "SELECT DEATH_LCT_CD,DEATH_LCT_NM,FIXED_CD FROM MTM_DEATH_LCT ORDER BY DSPORDER,DEATH_LCT_CD"    '死亡場所
        ' ISNULL turns a null FIXED_CD into an empty string before the comparison. Without it,
        ' null rows would be dropped, since null <> '1' is not true. Rows with a null FIXED_CD or
        ' any value other than '1' are therefore kept.
        strSql(Enum_ComboType.Enum_M_DeathLctXFix1OutOnly) = "SELECT DEATH_LCT_CD,DEATH_LCT_NM,FIXED_CD FROM MTM_DEATH_LCT WHERE ISNULL(FIXED_CD,'')<>'1' ORDER BY DSPORDER,DEATH_LCT_CD"    '死亡場所
        strSql(Enum_ComboType.Enum_M_WardGrp) = "SELECT WARD_GRP_CD,WARD_GRP_NM FROM MTM_WARD_GRP ORDER BY DSPORDER,WARD_GRP_CD"    '病棟Grp
        ' Ordered by pattern first, then by the four-digit cause code.
        strSql(Enum_ComboType.Enum_M_Cause_4Grp) = "SELECT CAUSE_4DIGS_CD,CAUSE_4GRP_NM,CAUSE_4GRP_PTN FROM MTM_CAUSE_4GRP ORDER BY CAUSE_4GRP_PTN,CAUSE_4DIGS_CD"    '死因Grp
        ' Code order only, with FIXED_CD on each row.
        strSql(Enum_ComboType.Enum_M_DeathDiv) = "SELECT DEATH_DIV_CD,DEATH_DIV_NM,FIXED_CD FROM MTM_DEATH_DIV ORDER BY DEATH_DIV_CD"    '死因区分
        strSql(Enum_ComboType.Enum_M_LiveTogetherState) = "SELECT LIVE_TOGETHER_STATE_CD,LIVE_TOGETHER_STATE_NM FROM MTM_LIVE_TOGETHER_STATE ORDER BY DSPORDER,LIVE_TOGETHER_STATE_CD"    '同居状況
        strSql(Enum_ComboType.Enum_M_DeptGrp) = "SELECT DEPT_GRP_CD,DEPT_GRP_NM FROM MTM_DEPT_GRP ORDER BY DSPORDER,DEPT_GRP_CD"    '診療科Grp

        ' Same columns and order as the member 67 query, with only NONDSP_FLG = 0 rows.
        strSql(Enum_ComboType.Enum_M_HspCnl_Dsp) = "SELECT HSP_CNL_CD,HSP_CNL_NM,HSP_CNL_RNM,FIXED_CD,FIXED_CD3 FROM MTM_HSP_CNL WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,HSP_CNL_CD"    '入院経路マスタ
        ' Same columns and order as the member 68 query, with only NONDSP_FLG = 0 rows.
        strSql(Enum_ComboType.Enum_M_OutHspCnl_Dsp) = "SELECT OUT_HSP_CNL_CD,OUT_HSP_CNL_NM,OUT_HSP_CNL_RNM,FIXED_CD,FIXED_CD3 FROM MTM_OUT_HSP_CNL WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,OUT_HSP_CNL_CD"    '退院経路マスタ

        ' Same four columns as the member 26 query, but without the WARD_NM sort key and limited
        ' to NONDSP_FLG = 0.
        strSql(Enum_ComboType.Enum_M_Ward_Dsp) = "SELECT WARD_CD,WARD_NM,WARD_RNM,SEVERE_DIV FROM MTM_WARD WHERE NONDSP_FLG = 0 ORDER BY DSPORDER,WARD_CD"    '病棟


        'カルテマスタ項目
        strSql(Enum_ComboType.Enum_L_MngItem_BarCode) = "SELECT " _
                                                & "M.MNGITEM_CD," _
                                                & "M.MNGITEM_NM," _
                                                & "S.MNGITEM_NM AS MNGITEM_COPY_NM," _
                                                & "M.MNGITEM_RNM," _
                                                & "M.MNGITEM_GRP_CD," _
                                                & "M.DIV1TITLE," _
                                                & "M.DIV1TITLE_RNM," _
                                                & "M.DIV1TEXT_FLG," _
                                                & "M.DIV2TITLE," _
                                                & "M.DIV2TITLE_RNM," _
                                                & "M.DIV2TEXT_FLG," _
                                                & "M.DATE1TITLE," _
                                                & "M.DATE1TITLE_RNM," _
                                                & "M.DATE1NEED_FLG," _
                                                & "M.DATE2TITLE," _
                                                & "M.DATE2TITLE_RNM," _
                                                & "M.DATE2NEED_FLG," _
                                                & "M.DOCTORDSP_FLG," _
                                                & "M.BYOREKITITLE," _
                                                & "M.BYOREKITITLE_RNM," _
                                                & "M.BYOREKINONEED_FLG," _
                                                & "M.MNGITEMCMB1TITLE," _
                                                & "M.MNGITEMCMB1TITLE_RNM," _
                                                & "M.MNGITEMCMB2TITLE," _
                                                & "M.MNGITEMCMB2TITLE_RNM," _
                                                & "M.MNGITEMTEXT1TITLE," _
                                                & "M.MNGITEMTEXT1TITLE_RNM," _
                                                & "M.MNGITEMTEXT2TITLE," _
                                                & "M.MNGITEMTEXT2TITLE_RNM," _
                                                & "M.MNGITEMTEXT3TITLE," _
                                                & "M.MNGITEMTEXT3TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE," _
                                                & "M.MNGITEMCHK1TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE1," _
                                                & "M.MNGITEMCHK2TITLE," _
                                                & "M.MNGITEMCHK2TITLE_RNM," _
                                                & "M.MNGITEMCHK2TITLE1," _
                                                & "M.MNGITEMCHK3TITLE," _
                                                & "M.MNGITEMCHK3TITLE_RNM," _
                                                & "M.MNGITEMCHK3TITLE1," _
                                                & "M.MNGITEMCHK4TITLE," _
                                                & "M.MNGITEMCHK4TITLE_RNM," _
                                                & "M.MNGITEMCHK4TITLE1," _
                                                & "M.COLOR_CD_R," _
                                                & "M.COLOR_CD_G," _
                                                & "M.COLOR_CD_B," _
                                                & "M.DSPORDER," _
                                                & "M.FIXED_CD1," _
                                                & "M.PATIENT_NO_SET_FLG," _
                                                & "M.PATIENT_NO_STA_POS," _
                                                & "M.PATIENT_NO_DIGITS," _
                                                & "M.DUPLICATION_CHK_FLG," _
                                                & "M.MNGITEM_COM_FLG," _
                                                & "M.MNGITEM_COPY_CD" _
                                                & " FROM LTM_MNGITEM M LEFT JOIN" _
                                                & " LTM_MNGITEM S ON" _
                                                & " M.MNGITEM_COPY_CD=S.MNGITEM_CD" _
                                                & " WHERE " _
                                                & " M.DIV1TEXT_FLG<>'1'" _
                                                & " AND M.DIV2TEXT_FLG<>'1'" _
                                                & " ORDER BY M.DSPORDER, M.MNGITEM_CD"       'カルテマスタ項目
        ' Reads LTM_LENDAIM, not the MTM_LENDAIM table used by members 16 and 17, and returns the
        ' short name and LENDDAYS.
        strSql(Enum_ComboType.Enum_L_LendAim) = "SELECT LENDAIM_CD,LENDAIM_NM,LENDAIM_RNM,LENDDAYS FROM LTM_LENDAIM ORDER BY DSPORDER,LENDAIM_CD"    '貸出目的

        ' All eight management-item queries share this column list and self-join. Each LTM_MNGITEM
        ' row, aliased M, is left-joined to the row S whose MNGITEM_CD equals M's MNGITEM_COPY_CD.
        ' MNGITEM_COPY_NM thus carries the source item's name, or null when M has no copy source
        ' or its code matches no row. This query keeps items with at least one of the two combo
        ' titles set.
        strSql(Enum_ComboType.Enum_L_MngItem_LendCmb) = "SELECT " _
                                                & "M.MNGITEM_CD," _
                                                & "M.MNGITEM_NM," _
                                                & "S.MNGITEM_NM AS MNGITEM_COPY_NM," _
                                                & "M.MNGITEM_RNM," _
                                                & "M.MNGITEM_GRP_CD," _
                                                & "M.DIV1TITLE," _
                                                & "M.DIV1TITLE_RNM," _
                                                & "M.DIV1TEXT_FLG," _
                                                & "M.DIV2TITLE," _
                                                & "M.DIV2TITLE_RNM," _
                                                & "M.DIV2TEXT_FLG," _
                                                & "M.DATE1TITLE," _
                                                & "M.DATE1TITLE_RNM," _
                                                & "M.DATE1NEED_FLG," _
                                                & "M.DATE2TITLE," _
                                                & "M.DATE2TITLE_RNM," _
                                                & "M.DATE2NEED_FLG," _
                                                & "M.DOCTORDSP_FLG," _
                                                & "M.BYOREKITITLE," _
                                                & "M.BYOREKITITLE_RNM," _
                                                & "M.BYOREKINONEED_FLG," _
                                                & "M.MNGITEMCMB1TITLE," _
                                                & "M.MNGITEMCMB1TITLE_RNM," _
                                                & "M.MNGITEMCMB2TITLE," _
                                                & "M.MNGITEMCMB2TITLE_RNM," _
                                                & "M.MNGITEMTEXT1TITLE," _
                                                & "M.MNGITEMTEXT1TITLE_RNM," _
                                                & "M.MNGITEMTEXT2TITLE," _
                                                & "M.MNGITEMTEXT2TITLE_RNM," _
                                                & "M.MNGITEMTEXT3TITLE," _
                                                & "M.MNGITEMTEXT3TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE," _
                                                & "M.MNGITEMCHK1TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE1," _
                                                & "M.MNGITEMCHK2TITLE," _
                                                & "M.MNGITEMCHK2TITLE_RNM," _
                                                & "M.MNGITEMCHK2TITLE1," _
                                                & "M.MNGITEMCHK3TITLE," _
                                                & "M.MNGITEMCHK3TITLE_RNM," _
                                                & "M.MNGITEMCHK3TITLE1," _
                                                & "M.MNGITEMCHK4TITLE," _
                                                & "M.MNGITEMCHK4TITLE_RNM," _
                                                & "M.MNGITEMCHK4TITLE1," _
                                                & "M.COLOR_CD_R," _
                                                & "M.COLOR_CD_G," _
                                                & "M.COLOR_CD_B," _
                                                & "M.DSPORDER," _
                                                & "M.FIXED_CD1," _
                                                & "M.PATIENT_NO_SET_FLG," _
                                                & "M.PATIENT_NO_STA_POS," _
                                                & "M.PATIENT_NO_DIGITS," _
                                                & "M.DUPLICATION_CHK_FLG," _
                                                & "M.MNGITEM_COM_FLG," _
                                                & "M.MNGITEM_COPY_CD" _
                                                & " FROM LTM_MNGITEM M LEFT JOIN" _
                                                & " LTM_MNGITEM S ON" _
                                                & " M.MNGITEM_COPY_CD=S.MNGITEM_CD" _
                                                & " WHERE" _
                                                & " M.MNGITEMCMB1TITLE IS NOT NULL" _
                                                & " OR M.MNGITEMCMB2TITLE IS NOT NULL" _
                                                & " ORDER BY M.DSPORDER, M.MNGITEM_CD"       'カルテマスタ項目

        ' An item qualifies when division 1 or division 2 has a title and that same division's
        ' text flag is exactly '0'. A division with a null flag or a flag of '1' does not count.
        ' For example, DIV1TITLE set with DIV1TEXT_FLG '1' and DIV2TITLE null produces no row.
        strSql(Enum_ComboType.Enum_L_MngItem_DivCmb) = "SELECT " _
                                                & "M.MNGITEM_CD," _
                                                & "M.MNGITEM_NM," _
                                                & "S.MNGITEM_NM AS MNGITEM_COPY_NM," _
                                                & "M.MNGITEM_RNM," _
                                                & "M.MNGITEM_GRP_CD," _
                                                & "M.DIV1TITLE," _
                                                & "M.DIV1TITLE_RNM," _
                                                & "M.DIV1TEXT_FLG," _
                                                & "M.DIV2TITLE," _
                                                & "M.DIV2TITLE_RNM," _
                                                & "M.DIV2TEXT_FLG," _
                                                & "M.DATE1TITLE," _
                                                & "M.DATE1TITLE_RNM," _
                                                & "M.DATE1NEED_FLG," _
                                                & "M.DATE2TITLE," _
                                                & "M.DATE2TITLE_RNM," _
                                                & "M.DATE2NEED_FLG," _
                                                & "M.DOCTORDSP_FLG," _
                                                & "M.BYOREKITITLE," _
                                                & "M.BYOREKITITLE_RNM," _
                                                & "M.BYOREKINONEED_FLG," _
                                                & "M.MNGITEMCMB1TITLE," _
                                                & "M.MNGITEMCMB1TITLE_RNM," _
                                                & "M.MNGITEMCMB2TITLE," _
                                                & "M.MNGITEMCMB2TITLE_RNM," _
                                                & "M.MNGITEMTEXT1TITLE," _
                                                & "M.MNGITEMTEXT1TITLE_RNM," _
                                                & "M.MNGITEMTEXT2TITLE," _
                                                & "M.MNGITEMTEXT2TITLE_RNM," _
                                                & "M.MNGITEMTEXT3TITLE," _
                                                & "M.MNGITEMTEXT3TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE," _
                                                & "M.MNGITEMCHK1TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE1," _
                                                & "M.MNGITEMCHK2TITLE," _
                                                & "M.MNGITEMCHK2TITLE_RNM," _
                                                & "M.MNGITEMCHK2TITLE1," _
                                                & "M.MNGITEMCHK3TITLE," _
                                                & "M.MNGITEMCHK3TITLE_RNM," _
                                                & "M.MNGITEMCHK3TITLE1," _
                                                & "M.MNGITEMCHK4TITLE," _
                                                & "M.MNGITEMCHK4TITLE_RNM," _
                                                & "M.MNGITEMCHK4TITLE1," _
                                                & "M.COLOR_CD_R," _
                                                & "M.COLOR_CD_G," _
                                                & "M.COLOR_CD_B," _
                                                & "M.DSPORDER," _
                                                & "M.FIXED_CD1," _
                                                & "M.PATIENT_NO_SET_FLG," _
                                                & "M.PATIENT_NO_STA_POS," _
                                                & "M.PATIENT_NO_DIGITS," _
                                                & "M.DUPLICATION_CHK_FLG," _
                                                & "M.MNGITEM_COM_FLG," _
                                                & "M.MNGITEM_COPY_CD" _
                                                & " FROM LTM_MNGITEM M LEFT JOIN" _
                                                & " LTM_MNGITEM S ON" _
                                                & " M.MNGITEM_COPY_CD=S.MNGITEM_CD" _
                                                & " WHERE" _
                                                & " ( (M.DIV1TITLE IS NOT NULL) AND (M.DIV1TEXT_FLG = '0') )" _
                                                & " OR ( (M.DIV2TITLE IS NOT NULL) AND (M.DIV2TEXT_FLG = '0') )" _
                                                & " ORDER BY M.DSPORDER, M.MNGITEM_CD"       'カルテマスタ項目


        ' Keeps items whose MNGITEM_COM_FLG is null or 0. The explicit IS NULL is needed because a
        ' null flag would fail the = 0 test on its own.
        strSql(Enum_ComboType.Enum_L_MngItem_NoComFlg) = "SELECT " _
                                                & "M.MNGITEM_CD," _
                                                & "M.MNGITEM_NM," _
                                                & "S.MNGITEM_NM AS MNGITEM_COPY_NM," _
                                                & "M.MNGITEM_RNM," _
                                                & "M.MNGITEM_GRP_CD," _
                                                & "M.DIV1TITLE," _
                                                & "M.DIV1TITLE_RNM," _
                                                & "M.DIV1TEXT_FLG," _
                                                & "M.DIV2TITLE," _
                                                & "M.DIV2TITLE_RNM," _
                                                & "M.DIV2TEXT_FLG," _
                                                & "M.DATE1TITLE," _
                                                & "M.DATE1TITLE_RNM," _
                                                & "M.DATE1NEED_FLG," _
                                                & "M.DATE2TITLE," _
                                                & "M.DATE2TITLE_RNM," _
                                                & "M.DATE2NEED_FLG," _
                                                & "M.DOCTORDSP_FLG," _
                                                & "M.BYOREKITITLE," _
                                                & "M.BYOREKITITLE_RNM," _
                                                & "M.BYOREKINONEED_FLG," _
                                                & "M.MNGITEMCMB1TITLE," _
                                                & "M.MNGITEMCMB1TITLE_RNM," _
                                                & "M.MNGITEMCMB2TITLE," _
                                                & "M.MNGITEMCMB2TITLE_RNM," _
                                                & "M.MNGITEMTEXT1TITLE," _
                                                & "M.MNGITEMTEXT1TITLE_RNM," _
                                                & "M.MNGITEMTEXT2TITLE," _
                                                & "M.MNGITEMTEXT2TITLE_RNM," _
                                                & "M.MNGITEMTEXT3TITLE," _
                                                & "M.MNGITEMTEXT3TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE," _
                                                & "M.MNGITEMCHK1TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE1," _
                                                & "M.MNGITEMCHK2TITLE," _
                                                & "M.MNGITEMCHK2TITLE_RNM," _
                                                & "M.MNGITEMCHK2TITLE1," _
                                                & "M.MNGITEMCHK3TITLE," _
                                                & "M.MNGITEMCHK3TITLE_RNM," _
                                                & "M.MNGITEMCHK3TITLE1," _
                                                & "M.MNGITEMCHK4TITLE," _
                                                & "M.MNGITEMCHK4TITLE_RNM," _
                                                & "M.MNGITEMCHK4TITLE1," _
                                                & "M.COLOR_CD_R," _
                                                & "M.COLOR_CD_G," _
                                                & "M.COLOR_CD_B," _
                                                & "M.DSPORDER," _
                                                & "M.FIXED_CD1," _
                                                & "M.PATIENT_NO_SET_FLG," _
                                                & "M.PATIENT_NO_STA_POS," _
                                                & "M.PATIENT_NO_DIGITS," _
                                                & "M.DUPLICATION_CHK_FLG," _
                                                & "M.MNGITEM_COM_FLG," _
                                                & "M.MNGITEM_COPY_CD" _
                                                & " FROM LTM_MNGITEM M LEFT JOIN" _
                                                & " LTM_MNGITEM S ON" _
                                                & " M.MNGITEM_COPY_CD=S.MNGITEM_CD" _
                                                & " WHERE" _
                                                & " M.MNGITEM_COM_FLG IS NULL" _
                                                & " OR M.MNGITEM_COM_FLG=0" _
                                                & " ORDER BY M.DSPORDER, M.MNGITEM_CD"       'カルテマスタ項目

        ' Keeps only items that are not copies. Because the join key is then null, MNGITEM_COPY_NM
        ' is null in every row of this result.
        strSql(Enum_ComboType.Enum_L_MngItem_NoCopy) = "SELECT " _
                                                & "M.MNGITEM_CD," _
                                                & "M.MNGITEM_NM," _
                                                & "S.MNGITEM_NM AS MNGITEM_COPY_NM," _
                                                & "M.MNGITEM_RNM," _
                                                & "M.MNGITEM_GRP_CD," _
                                                & "M.DIV1TITLE," _
                                                & "M.DIV1TITLE_RNM," _
                                                & "M.DIV1TEXT_FLG," _
                                                & "M.DIV2TITLE," _
                                                & "M.DIV2TITLE_RNM," _
                                                & "M.DIV2TEXT_FLG," _
                                                & "M.DATE1TITLE," _
                                                & "M.DATE1TITLE_RNM," _
                                                & "M.DATE1NEED_FLG," _
                                                & "M.DATE2TITLE," _
                                                & "M.DATE2TITLE_RNM," _
                                                & "M.DATE2NEED_FLG," _
                                                & "M.DOCTORDSP_FLG," _
                                                & "M.BYOREKITITLE," _
                                                & "M.BYOREKITITLE_RNM," _
                                                & "M.BYOREKINONEED_FLG," _
                                                & "M.MNGITEMCMB1TITLE," _
                                                & "M.MNGITEMCMB1TITLE_RNM," _
                                                & "M.MNGITEMCMB2TITLE," _
                                                & "M.MNGITEMCMB2TITLE_RNM," _
                                                & "M.MNGITEMTEXT1TITLE," _
                                                & "M.MNGITEMTEXT1TITLE_RNM," _
                                                & "M.MNGITEMTEXT2TITLE," _
                                                & "M.MNGITEMTEXT2TITLE_RNM," _
                                                & "M.MNGITEMTEXT3TITLE," _
                                                & "M.MNGITEMTEXT3TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE," _
                                                & "M.MNGITEMCHK1TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE1," _
                                                & "M.MNGITEMCHK2TITLE," _
                                                & "M.MNGITEMCHK2TITLE_RNM," _
                                                & "M.MNGITEMCHK2TITLE1," _
                                                & "M.MNGITEMCHK3TITLE," _
                                                & "M.MNGITEMCHK3TITLE_RNM," _
                                                & "M.MNGITEMCHK3TITLE1," _
                                                & "M.MNGITEMCHK4TITLE," _
                                                & "M.MNGITEMCHK4TITLE_RNM," _
                                                & "M.MNGITEMCHK4TITLE1," _
                                                & "M.COLOR_CD_R," _
                                                & "M.COLOR_CD_G," _
                                                & "M.COLOR_CD_B," _
                                                & "M.DSPORDER," _
                                                & "M.FIXED_CD1," _
                                                & "M.PATIENT_NO_SET_FLG," _
                                                & "M.PATIENT_NO_STA_POS," _
                                                & "M.PATIENT_NO_DIGITS," _
                                                & "M.DUPLICATION_CHK_FLG," _
                                                & "M.MNGITEM_COM_FLG," _
                                                & "M.MNGITEM_COPY_CD" _
                                                & " FROM LTM_MNGITEM M LEFT JOIN" _
                                                & " LTM_MNGITEM S ON" _
                                                & " M.MNGITEM_COPY_CD=S.MNGITEM_CD" _
                                                & " WHERE" _
                                                & " M.MNGITEM_COPY_CD IS NULL" _
                                                & " ORDER BY M.DSPORDER, M.MNGITEM_CD"       'カルテマスタ項目

        ' Keeps only the division 1 half of the member 113 condition, so division 2 settings
        ' neither admit nor exclude an item.
        strSql(Enum_ComboType.Enum_L_MngItem_DivCmb1Only) = "SELECT " _
                                                & "M.MNGITEM_CD," _
                                                & "M.MNGITEM_NM," _
                                                & "S.MNGITEM_NM AS MNGITEM_COPY_NM," _
                                                & "M.MNGITEM_RNM," _
                                                & "M.MNGITEM_GRP_CD," _
                                                & "M.DIV1TITLE," _
                                                & "M.DIV1TITLE_RNM," _
                                                & "M.DIV1TEXT_FLG," _
                                                & "M.DIV2TITLE," _
                                                & "M.DIV2TITLE_RNM," _
                                                & "M.DIV2TEXT_FLG," _
                                                & "M.DATE1TITLE," _
                                                & "M.DATE1TITLE_RNM," _
                                                & "M.DATE1NEED_FLG," _
                                                & "M.DATE2TITLE," _
                                                & "M.DATE2TITLE_RNM," _
                                                & "M.DATE2NEED_FLG," _
                                                & "M.DOCTORDSP_FLG," _
                                                & "M.BYOREKITITLE," _
                                                & "M.BYOREKITITLE_RNM," _
                                                & "M.BYOREKINONEED_FLG," _
                                                & "M.MNGITEMCMB1TITLE," _
                                                & "M.MNGITEMCMB1TITLE_RNM," _
                                                & "M.MNGITEMCMB2TITLE," _
                                                & "M.MNGITEMCMB2TITLE_RNM," _
                                                & "M.MNGITEMTEXT1TITLE," _
                                                & "M.MNGITEMTEXT1TITLE_RNM," _
                                                & "M.MNGITEMTEXT2TITLE," _
                                                & "M.MNGITEMTEXT2TITLE_RNM," _
                                                & "M.MNGITEMTEXT3TITLE," _
                                                & "M.MNGITEMTEXT3TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE," _
                                                & "M.MNGITEMCHK1TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE1," _
                                                & "M.MNGITEMCHK2TITLE," _
                                                & "M.MNGITEMCHK2TITLE_RNM," _
                                                & "M.MNGITEMCHK2TITLE1," _
                                                & "M.MNGITEMCHK3TITLE," _
                                                & "M.MNGITEMCHK3TITLE_RNM," _
                                                & "M.MNGITEMCHK3TITLE1," _
                                                & "M.MNGITEMCHK4TITLE," _
                                                & "M.MNGITEMCHK4TITLE_RNM," _
                                                & "M.MNGITEMCHK4TITLE1," _
                                                & "M.COLOR_CD_R," _
                                                & "M.COLOR_CD_G," _
                                                & "M.COLOR_CD_B," _
                                                & "M.DSPORDER," _
                                                & "M.FIXED_CD1," _
                                                & "M.PATIENT_NO_SET_FLG," _
                                                & "M.PATIENT_NO_STA_POS," _
                                                & "M.PATIENT_NO_DIGITS," _
                                                & "M.DUPLICATION_CHK_FLG," _
                                                & "M.MNGITEM_COM_FLG," _
                                                & "M.MNGITEM_COPY_CD" _
                                                & " FROM LTM_MNGITEM M LEFT JOIN" _
                                                & " LTM_MNGITEM S ON" _
                                                & " M.MNGITEM_COPY_CD=S.MNGITEM_CD" _
                                                & " WHERE" _
                                                & " ( (M.DIV1TITLE IS NOT NULL) AND (M.DIV1TEXT_FLG = '0') )" _
                                                & " ORDER BY M.DSPORDER, M.MNGITEM_CD"       'カルテマスタ項目

        ' Mirror of the previous query for division 2; division 1 settings are ignored.
        strSql(Enum_ComboType.Enum_L_MngItem_DivCmb2Only) = "SELECT " _
                                                & "M.MNGITEM_CD," _
                                                & "M.MNGITEM_NM," _
                                                & "S.MNGITEM_NM AS MNGITEM_COPY_NM," _
                                                & "M.MNGITEM_RNM," _
                                                & "M.MNGITEM_GRP_CD," _
                                                & "M.DIV1TITLE," _
                                                & "M.DIV1TITLE_RNM," _
                                                & "M.DIV1TEXT_FLG," _
                                                & "M.DIV2TITLE," _
                                                & "M.DIV2TITLE_RNM," _
                                                & "M.DIV2TEXT_FLG," _
                                                & "M.DATE1TITLE," _
                                                & "M.DATE1TITLE_RNM," _
                                                & "M.DATE1NEED_FLG," _
                                                & "M.DATE2TITLE," _
                                                & "M.DATE2TITLE_RNM," _
                                                & "M.DATE2NEED_FLG," _
                                                & "M.DOCTORDSP_FLG," _
                                                & "M.BYOREKITITLE," _
                                                & "M.BYOREKITITLE_RNM," _
                                                & "M.BYOREKINONEED_FLG," _
                                                & "M.MNGITEMCMB1TITLE," _
                                                & "M.MNGITEMCMB1TITLE_RNM," _
                                                & "M.MNGITEMCMB2TITLE," _
                                                & "M.MNGITEMCMB2TITLE_RNM," _
                                                & "M.MNGITEMTEXT1TITLE," _
                                                & "M.MNGITEMTEXT1TITLE_RNM," _
                                                & "M.MNGITEMTEXT2TITLE," _
                                                & "M.MNGITEMTEXT2TITLE_RNM," _
                                                & "M.MNGITEMTEXT3TITLE," _
                                                & "M.MNGITEMTEXT3TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE," _
                                                & "M.MNGITEMCHK1TITLE_RNM," _
                                                & "M.MNGITEMCHK1TITLE1," _
                                                & "M.MNGITEMCHK2TITLE," _
                                                & "M.MNGITEMCHK2TITLE_RNM," _
                                                & "M.MNGITEMCHK2TITLE1," _
                                                & "M.MNGITEMCHK3TITLE," _
                                                & "M.MNGITEMCHK3TITLE_RNM," _
                                                & "M.MNGITEMCHK3TITLE1," _
                                                & "M.MNGITEMCHK4TITLE," _
                                                & "M.MNGITEMCHK4TITLE_RNM," _
                                                & "M.MNGITEMCHK4TITLE1," _
                                                & "M.COLOR_CD_R," _
                                                & "M.COLOR_CD_G," _
                                                & "M.COLOR_CD_B," _
                                                & "M.DSPORDER," _
                                                & "M.FIXED_CD1," _
                                                & "M.PATIENT_NO_SET_FLG," _
                                                & "M.PATIENT_NO_STA_POS," _
                                                & "M.PATIENT_NO_DIGITS," _
                                                & "M.DUPLICATION_CHK_FLG," _
                                                & "M.MNGITEM_COM_FLG," _
                                                & "M.MNGITEM_COPY_CD" _
                                                & " FROM LTM_MNGITEM M LEFT JOIN" _
                                                & " LTM_MNGITEM S ON" _
                                                & " M.MNGITEM_COPY_CD=S.MNGITEM_CD" _
                                                & " WHERE" _
                                                & " ( (M.DIV2TITLE IS NOT NULL) AND (M.DIV2TEXT_FLG = '0') )" _
                                                & " ORDER BY M.DSPORDER, M.MNGITEM_CD"       'カルテマスタ項目

    End Sub

    'コンボボックスコンテンツ取得
    Public Function getCombo(ByVal db As TELREMEX.clsDB, ByVal eType As Enum_ComboType) As DataTable
        ' A new table per call, so each caller owns its result and no state is shared between
        ' calls.
        Dim dtMain As DataTable = New DataTable

        'SQL設定
        Try
            ' strSql(eType) is evaluated before any database call, so a value outside 0 to 117
            ' throws IndexOutOfRangeException first. setSQLDa and then execQueryDa run on the
            ' caller's clsDB, which is neither created nor disposed here; its lifetime stays with
            ' the caller.
            With db
                'マスタ区分を元にSQL設定
                .setSQLDa(strSql(eType), False)

                'データ取得
                .execQueryDa(dtMain)
            End With

            ' Rows come back in the ORDER BY of the chosen query. A master table with no matching
            ' rows still yields a table object, never Nothing.
            Return dtMain

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace, and nothing
            ' in this method needs releasing first.
            Throw
        End Try
    End Function


    ''' <summary>
    ''' ICD10用コンボをフォームから接続
    ''' </summary>
    Public Sub setICD10Combo(ByVal frm As TELREMEX.frmBase, _
                            ByVal cmb As TELREMEX.BT_MultiComboBox, _
                            ByVal db As TELREMEX.clsDB)

        ' Created only on the filtered path below, where its getTableFromRows turns the selected
        ' rows into a table.
        Dim autoStart As clsCom = Nothing
        Dim quavotecLastValue As TELREMEX.clsQUAVOTEC_LASTVALUE = Nothing
        ' Filled with the saved values for this combo; each element is read as a
        ' datQUAVOTEC_LASTVALUE in the loop below.
        Dim dtList As ArrayList = Nothing

        autoStart = Nothing
        Dim ldt As DataTable = Nothing

        Dim defDivText As String = ""
        ' The defaults describe the unfiltered state. lastValue "-1" makes the (lastValue = -1 OR
        ' MNG_DIV = ...) test true for every row. An empty defDivText with all five mngDiv values
        ' at "0" sends control to the branch that binds the full list.
        Dim lastValue As String = "-1"
        Dim mngDiv As String = "0" : Dim mngDiv2 As String = "0" : Dim mngDiv3 As String = "0"
        Dim mngDiv4 As String = "0" : Dim mngDiv5 As String = "0"

        ' Counts 100 ms waits while another load of the ICD10 list is marked as running.
        Dim start As Integer = 0

        Try

            ' Status None means clsSysMst.dtICD10 was never loaded, so it is loaded now, on this
            ' thread, with the caller's db. Status Completed skips both branches and uses the
            ' shared table as it stands.
            If TELREMEX.clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.Enum_None Then
                getICD10ComboAll(db)

            ElseIf TELREMEX.clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.Enum_Executing Then
                'ロード中だった場合、待機する
                Do While TELREMEX.clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.Enum_Executing
                    ' Polls every 100 ms until the status leaves Executing. getICD10ComboAll sets
                    ' it to Completed only after its query has finished filling the table.
                    System.Threading.Thread.Sleep(100)
                    start += 1

                    '何らかの原因でスレッドが落ちていた場合のことも考え繰り返し回数制限を設定
                    If start > 100 Then
                        ' start exceeds 100 after the 101st sleep, roughly 10.1 seconds in. The
                        ' load is then run here anyway and the loop exits, even though another
                        ' load may still be marked as running.
                        getICD10ComboAll(db)
                        Exit Do
                    End If
                Loop

            End If

            '前回値がある場合は取得
            quavotecLastValue = New TELREMEX.clsQUAVOTEC_LASTVALUE(frm)
            ' Saved values are requested by the combo's Name, through an object built for the
            ' owning form.
            dtList = quavotecLastValue.getLastValueIcd10(cmb.Name)
            ' A Nothing or empty list skips all filtering and falls to the final Else, which binds
            ' the full table.
            If Not dtList Is Nothing AndAlso dtList.Count > 0 Then
                For Each dtRow As datQUAVOTEC_LASTVALUE In dtList
                    ' OBJECT_NM says which setting a row holds, and rows with any other name are
                    ' ignored. When two rows carry the same setting, the later one overwrites the
                    ' earlier.
                    Select Case dtRow.OBJECT_NM
                        Case clsConst.CST_MNGSIGN_A
                            ' This text is later placed unquoted into a DataTable.Select
                            ' expression and compared there with -1.
                            lastValue = dtRow.LASTVALUE

                        Case clsConst.CST_MNGSIGN_F
                            ' A saved "-1" selects division letter F; any other value leaves
                            ' defDivText as it was.
                            defDivText = IIf(dtRow.LASTVALUE = "-1", "F", defDivText)

                        Case clsConst.CST_MNGSIGN_U
                            ' Same rule for U. If both F and U rows hold "-1", whichever comes
                            ' later in the list decides the letter.
                            defDivText = IIf(dtRow.LASTVALUE = "-1", "U", defDivText)
                        Case clsConst.CST_DSP_GRP1_FLG
                            ' Each DSP_GRP setting is kept as text and later compared for equality
                            ' with the matching DSP_GRPn_FLG column.
                            mngDiv = dtRow.LASTVALUE
                        Case clsConst.CST_DSP_GRP2_FLG
                            mngDiv2 = dtRow.LASTVALUE
                        Case clsConst.CST_DSP_GRP3_FLG
                            mngDiv3 = dtRow.LASTVALUE
                        Case clsConst.CST_DSP_GRP4_FLG
                            mngDiv4 = dtRow.LASTVALUE
                        Case clsConst.CST_DSP_GRP5_FLG
                            mngDiv5 = dtRow.LASTVALUE
                    End Select
                Next

                ' True when nothing narrows the list: no division letter and all five group values
                ' still "0". lastValue plays no part in this test, so a saved lastValue alone does
                ' not trigger filtering.
                If Not (defDivText <> String.Empty OrElse mngDiv <> "0" OrElse mngDiv2 <> "0" OrElse mngDiv3 <> "0" OrElse mngDiv4 <> "0" OrElse mngDiv5 <> "0") Then
                    With cmb
                        ' MNG_DIV_NO is the column that getICD10ComboAll computes by appending
                        ' MNG_NO to MNG_DIV; for example, MNG_DIV 'F' with MNG_NO 123 gives
                        ' 'F123'.
                        .ValueMember = "MNG_DIV_NO"
                        ' Copy gives the combo its own DataTable, so a later reload that replaces
                        ' clsSysMst.dtICD10 does not change the rows already bound.
                        .DataSource = TELREMEX.clsSysMst.dtICD10.Copy
                        .setDropDownWidth()
                    End With
                Else
                    ' The filter is built with String.Format and run through DataTable.Select on
                    ' the shared table. With lastValue "0", defDivText "U" and group values
                    ' 1,0,0,0,0 it reads ICD10_CD IS NOT NULL AND NONDSP_FLG <> 1 AND (0 = -1 OR
                    ' MNG_DIV = 'U') AND DSP_GRP1_FLG = 1 AND DSP_GRP2_FLG = 0 and so on. Only
                    ' division U rows in group 1 and in no other group remain. With lastValue
                    ' "-1", the division test passes every row.
                    autoStart = New clsCom

                    '条件に該当するものを表示
                    Dim ldr() As DataRow = TELREMEX.clsSysMst.dtICD10.Select(String.Format(" ICD10_CD IS NOT NULL AND NONDSP_FLG <> {0} AND ({1} = {2} OR MNG_DIV = '{3}') AND DSP_GRP1_FLG = {4} AND DSP_GRP2_FLG = {5} AND DSP_GRP3_FLG = {6} AND DSP_GRP4_FLG = {7} AND DSP_GRP5_FLG = {8}", 1, lastValue, -1, defDivText, mngDiv, mngDiv2, mngDiv3, mngDiv4, mngDiv5))
                    ' getTableFromRows receives the source table together with the selected rows,
                    ' and its result is bound below as a copy.
                    ldt = autoStart.getTableFromRows(TELREMEX.clsSysMst.dtICD10, ldr)
                    With cmb
                        .ValueMember = "MNG_DIV_NO"
                        .DataSource = ldt.Copy
                        .setDropDownWidth()
                    End With
                End If
            Else
                ' No saved values exist: the whole shared list is bound as a copy, with the same
                ' value member as the other two paths.
                With cmb
                    .ValueMember = "MNG_DIV_NO"
                    .DataSource = TELREMEX.clsSysMst.dtICD10.Copy
                    .setDropDownWidth()
                End With
            End If

        Catch ex As Exception
            ' Rethrown unchanged; the Finally block below still runs first.
            Throw
        Finally
            ' Runs on success and on error alike. Only the local list is cleared; the combo's
            ' bound DataSource is left untouched.
            If Not dtList Is Nothing Then
                dtList.Clear()
            End If

            autoStart = Nothing
            quavotecLastValue = Nothing
            dtList = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ICD9CM用コンボをフォームから接続
    ''' </summary>
    Public Sub setICD9CMCombo(ByVal frm As TELREMEX.frmBase, _
                            ByVal cmb As TELREMEX.BT_MultiComboBox, _
                            ByVal db As TELREMEX.clsDB)

        ' Same flow as setICD10Combo, but over clsSysMst.dtICD9CM, keyed on ICD9CM1_CD, and with
        ' fixed column widths set on the combo in every branch.
        Dim ldt As DataTable = Nothing
        Dim autoStart As clsCom = Nothing
        Dim dtList As ArrayList = Nothing

        Dim quavotecLastValue As TELREMEX.clsQUAVOTEC_LASTVALUE = Nothing
        Dim defDivText As String = ""
        Dim lastValue As String = "-1"
        Dim mngDiv As String = "0" : Dim mngDiv2 As String = "0" : Dim mngDiv3 As String = "0"
        Dim mngDiv4 As String = "0" : Dim mngDiv5 As String = "0"

        Dim start As Integer = 0

        Try

            ' Load state is tracked apart from the ICD10 list, through ICD9CMStatus, so each list
            ' can be loading or loaded independently.
            If TELREMEX.clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.Enum_None Then
                getICD9CMComboAll(db)

            ElseIf TELREMEX.clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.Enum_Executing Then
                'ロード中だった場合、待機する
                Do While TELREMEX.clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.Enum_Executing
                    ' Polls every 100 ms until getICD9CMComboAll marks the load Completed.
                    System.Threading.Thread.Sleep(100)
                    start += 1

                    '何らかの原因でスレッドが落ちていた場合のことも考え繰り返し回数制限を設定
                    If start > 100 Then
                        ' The same limit as for ICD10 applies: after the 101st wait, about 10.1
                        ' seconds, the list is loaded here and the loop ends.
                        getICD9CMComboAll(db)
                        Exit Do
                    End If
                Loop

            End If

            '前回値がある場合は取得
            quavotecLastValue = New TELREMEX.clsQUAVOTEC_LASTVALUE(frm)
            ' getLastValueIcd9Cm supplies the saved settings for this combo name, and the
            ' OBJECT_NM constants tested below are the same ones used for ICD10.
            dtList = quavotecLastValue.getLastValueIcd9Cm(cmb.Name)
            If Not dtList Is Nothing AndAlso dtList.Count > 0 Then
                For Each dtRow As datQUAVOTEC_LASTVALUE In dtList
                    ' Later rows overwrite earlier ones for the same setting. F and U change the
                    ' division letter only when their saved value is "-1".
                    Select Case dtRow.OBJECT_NM
                        Case clsConst.CST_MNGSIGN_A
                            lastValue = dtRow.LASTVALUE

                        Case clsConst.CST_MNGSIGN_F
                            defDivText = IIf(dtRow.LASTVALUE = "-1", "F", defDivText)

                        Case clsConst.CST_MNGSIGN_U
                            defDivText = IIf(dtRow.LASTVALUE = "-1", "U", defDivText)
                        Case clsConst.CST_DSP_GRP1_FLG
                            mngDiv = dtRow.LASTVALUE
                        Case clsConst.CST_DSP_GRP2_FLG
                            mngDiv2 = dtRow.LASTVALUE
                        Case clsConst.CST_DSP_GRP3_FLG
                            mngDiv3 = dtRow.LASTVALUE
                        Case clsConst.CST_DSP_GRP4_FLG
                            mngDiv4 = dtRow.LASTVALUE
                        Case clsConst.CST_DSP_GRP5_FLG
                            mngDiv5 = dtRow.LASTVALUE
                    End Select
                Next

                ' Unfiltered when there is no division letter and every group value is still "0";
                ' a saved lastValue alone does not filter.
                If Not (defDivText <> String.Empty OrElse mngDiv <> "0" OrElse mngDiv2 <> "0" OrElse mngDiv3 <> "0" OrElse mngDiv4 <> "0" OrElse mngDiv5 <> "0") Then
                    With cmb
                        ' The same six-entry width list is applied in all three binding branches,
                        ' before the value member and data source, so every path lays out the
                        ' columns alike.
                        .ColWidths = {"5", "80", "10", "2", "10", "10"}  '非表示にしているICD9CMの項目を指定
                        .ValueMember = "MNG_DIV_NO"
                        .DataSource = TELREMEX.clsSysMst.dtICD9CM.Copy
                        .setDropDownWidth()
                    End With
                Else
                    ' For example, lastValue "-1", defDivText "F" and group values 0,1,0,0,0
                    ' produce the filter ICD9CM1_CD IS NOT NULL AND NONDSP_FLG <> 1 AND (-1 = -1
                    ' OR MNG_DIV = 'F') AND DSP_GRP1_FLG = 0 AND DSP_GRP2_FLG = 1 and so on. Rows
                    ' of every division pass, but only those flagged in group 2 alone.
                    autoStart = New clsCom
                    '条件に該当するものを表示
                    Dim ldr() As DataRow = TELREMEX.clsSysMst.dtICD9CM.Select(String.Format(" ICD9CM1_CD IS NOT NULL AND NONDSP_FLG <> {0} AND ({1} = {2} OR MNG_DIV = '{3}') AND DSP_GRP1_FLG = {4} AND DSP_GRP2_FLG = {5} AND DSP_GRP3_FLG = {6} AND DSP_GRP4_FLG = {7} AND DSP_GRP5_FLG = {8}", 1, lastValue, -1, defDivText, mngDiv, mngDiv2, mngDiv3, mngDiv4, mngDiv5))
                    ldt = autoStart.getTableFromRows(TELREMEX.clsSysMst.dtICD9CM, ldr)
                    With cmb
                        .ColWidths = {"5", "80", "10", "2", "10", "10"}  '非表示にしているICD9CMの項目を指定
                        .ValueMember = "MNG_DIV_NO"
                        ' The combo receives a copy, so the local ldt can be disposed in Finally
                        ' without affecting what is displayed.
                        .DataSource = ldt.Copy
                        .setDropDownWidth()
                    End With
                End If
            Else
                With cmb
                    .ColWidths = {"5", "80", "10", "2", "10", "10"}  '非表示にしているICD9CMの項目を指定
                    .ValueMember = "MNG_DIV_NO"
                    ' Copy keeps the bound rows independent of later reloads of the shared ICD9CM
                    ' table.
                    .DataSource = TELREMEX.clsSysMst.dtICD9CM.Copy
                    .setDropDownWidth()
                End With
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Disposing ldt is possible because the combo was bound to ldt.Copy, not to ldt
            ' itself.
            If Not ldt Is Nothing Then
                ldt.Dispose()
            End If
            ' Only the local list is cleared; nothing bound to the combo is released here.
            If Not dtList Is Nothing Then
                dtList.Clear()
            End If
            ldt = Nothing
            dtList = Nothing
            quavotecLastValue = Nothing
        End Try
    End Sub


    ''' <summary>
    '''　全てのICD10コンボアイテム取得
    ''' </summary>
    Public Shared Sub getICD10ComboAll(Optional ByVal cdb As TELREMEX.clsDB = Nothing)
        ' Holds either the caller's connection or one created here; only one created here is
        ' disposed in Finally.
        Dim db As TELREMEX.clsDB = Nothing

        Try
            ' Executing is published before any work, so a concurrent setICD10Combo call waits
            ' instead of starting a second load.
            TELREMEX.clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.Enum_Executing
            ' The shared table is replaced by an empty one at once, so clsSysMst.dtICD10 holds no
            ' rows for the whole load. Combos bound earlier keep their own copies.
            TELREMEX.clsSysMst.dtICD10 = New DataTable

            ' With no connection passed, one is built from clsSysMst.ctlConfigData, so the method
            ' can run without a caller's db.
            If cdb Is Nothing Then
                db = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            Else
                db = cdb
            End If

            With db
                ' MNG_DIV+CONVERT(NVARCHAR, MNG_NO) builds MNG_DIV_NO, the ValueMember used by
                ' setICD10Combo. Rows without ICD10_CD, and rows whose NONDSP_FLG equals the
                ' parameter, are excluded; a null NONDSP_FLG also fails the <> test. MNG_DIV and
                ' DSP_GRP1_FLG to DSP_GRP5_FLG are the columns setICD10Combo filters on.
                .setSQLDa("SELECT ICD10_CD,DISEASE_NM,HSP_DISEASE_CD,MNG_DIV,MNG_NO,RECEIPT_CD," _
                          & " MNG_DIV+CONVERT(NVARCHAR, MNG_NO) AS MNG_DIV_NO,DISEASE_KNM,L_GRP_CD,M_GRP_CD,S_GRP_CD,GRP300_CD,A_GRP_CD,B_GRP_CD,C_GRP_CD," _
                          & " DEATH_GRP_CD,ICD10_PLURAL_GRP_CD,ADOPTION_DIV,DISEASE_EXCHANGE_CD,ICD10_ACCURACY," _
                          & " PLURAL_ICD_CANDIDATE,RECEIPT_SPT_NM,RECEIPT_SPT_ACCURACY,SINGLE_UNUSE_DIV,EXCLUDE_INSURANCE_DIV,NONDSP_FLG," _
                          & " DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG,ABBREVIATION,UPDATE_DT,CHANGE_HISTORY_NO,DESTINATION_DISEASE_MNG_NO" _
                          & " FROM MTM_DISEASE" _
                          & " WHERE" _
                          & " ICD10_CD IS NOT NULL" _
                          & " AND NONDSP_FLG<>@NONDSP_FLG" _
                          & " ORDER BY ICD10_CD", False)
                ' The hidden-flag value goes in as an integer parameter rather than as text inside
                ' the SQL.
                .setParamDa("@NONDSP_FLG", clsDB.Enum_dbType.dbInt)
                ' With 1 here, only rows whose NONDSP_FLG differs from 1 are loaded.
                .setValDa("@NONDSP_FLG", 1)
                ' Fills the new shared table directly, so there is no moment when a half-built
                ' table has to be swapped in.
                .execQueryDa(TELREMEX.clsSysMst.dtICD10)
            End With

            ' Completed is set only after the fill returns. If anything throws, the status stays
            ' Executing, and waiting callers fall back on their retry limit.
            TELREMEX.clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.Enum_Completed
        Catch ex As Exception
            Throw
        Finally
            ' A caller-supplied db belongs to the caller and is left open; only a connection
            ' created above is disposed.
            If cdb Is Nothing Then
                If Not db Is Nothing Then
                    db.Dispose()
                End If
                db = Nothing
            End If
        End Try
    End Sub


    ''' <summary>
    '''　全てのICD9CMコンボアイテム取得
    ''' </summary>
    Public Shared Sub getICD9CMComboAll(Optional ByVal cdb As TELREMEX.clsDB = Nothing)
        ' Holds either the caller's connection or one created here; only one created here is
        ' disposed.
        Dim db As TELREMEX.clsDB = Nothing

        Try
            ' Marks the ICD9CM load as running before the shared table is replaced, so
            ' setICD9CMCombo callers wait for it.
            TELREMEX.clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.Enum_Executing
            ' The old rows disappear from clsSysMst.dtICD9CM as soon as this line runs; copies
            ' already bound to combos are unaffected.
            TELREMEX.clsSysMst.dtICD9CM = New DataTable

            ' Without a caller's db, a connection is built from the shared configuration and
            ' disposed in Finally.
            If cdb Is Nothing Then
                db = New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
            Else
                db = cdb
            End If

            With db
                ' MNG_DIV_NO is built the same way as for ICD10 and serves as setICD9CMCombo's
                ' value member. Only rows with ICD9CM1_CD set and NONDSP_FLG different from the
                ' parameter are read, sorted by ICD9CM1_CD.
                .setSQLDa("SELECT ICD9CM1_CD,OPE_KANJI,K_CD,MNG_DIV,MNG_NO,RECEIPT_CD," _
                          & " MNG_DIV+CONVERT(NVARCHAR, MNG_NO) AS MNG_DIV_NO,OPE_KNM," _
                          & " SPT_STATUS_CD, ICD9CM2_CD, ICD9CM3_CD, ICD9CM4_CD, ICD9CM5_CD, " _
                          & "L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD,SOCIETY_ENGLISH_NM,SUBDIVISION,MODEL_CD,REVISION_DT,AUTHORITY_CD,RECEIPT_MASTER,GENDER_NM, NONDSP_FLG," _
                          & "DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG,HSP_OPE_CD,LASTUPDUSER_CD,LASTUPD_DT" _
                          & " FROM MTM_OPE_NM" _
                          & " WHERE" _
                          & " ICD9CM1_CD IS NOT NULL" _
                          & " AND NONDSP_FLG<>@NONDSP_FLG" _
                          & " ORDER BY ICD9CM1_CD", False)
                ' Same integer parameter as the ICD10 load, set to 1 on the next line.
                .setParamDa("@NONDSP_FLG", clsDB.Enum_dbType.dbInt)
                .setValDa("@NONDSP_FLG", 1)
                ' Fills the newly created shared table in place.
                .execQueryDa(TELREMEX.clsSysMst.dtICD9CM)
            End With

            ' Reached only when the query succeeded; on an exception the status stays Executing.
            TELREMEX.clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.Enum_Completed
        Catch ex As Exception
            Throw
        Finally
            ' The caller's db is never disposed here, only a connection this method created.
            If cdb Is Nothing Then
                If Not db Is Nothing Then
                    db.Dispose()
                End If
                db = Nothing
            End If
        End Try
    End Sub


End Class
