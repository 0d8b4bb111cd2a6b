Imports TELREMEX
Imports TELREMEX.clsConst

''' <summary>
''' 検索処理 共通処理（テーブルコード、マスタ取得、ワーク作成）
''' </summary>
Public Class clsMSRCOMMON
    ''' <summary>
    ''' These four constants are passed together to each logEx call in this class.
    ''' </summary>
    Public Const CST_LOG_PRODUCT As String = "診療情報管理"
    Const CST_LOG_GID As String = "MSR"                 'ログ用機能ＩＤ
    Const CST_LOG_FID As String = "clsMSRCOMMON"        'ログ用クラスＩＤ
    Const CST_LOG_CLASS As String = "共通処理"

    ''' <summary>
    ''' テーブルコード（MTT_SEARCH_CND.TABLE_CD、MTT_SEARCH_INFO.MAIN_TABLE_CD、MTM_SEARCH_CSV_TBL.TABLE_CD）
    ''' 1～23 は MRP.clsMRPCOMMON.Enum_Tbl_CD と同じ値。検索の結合用エイリアスに CByte で使うので 255 以下。
    ''' </summary>
    Public Enum Enum_Tbl_CD As Byte
        ''' <summary>
        ''' No members exist for 24 to 26 or for 56 to 110, so a stored code in those ranges matches
        ''' no name.
        ''' </summary>
        NONE = 0                     'テーブル指定なし（特殊検索が自分で条件を作る）
        QUAVOTEC_BASICINFO = 1       '患者基本情報
        LORRIRIA_HSP = 2             '入退院情報
        LORRIRIA_CH = 3              '科歴情報
        LORRIRIA_DEATH = 4           '死亡情報
        LORRIRIA_WARD = 5            '病棟情報
        LORRIRIA_DOCTOR = 6          '医師情報
        LORRIRIA_MED_COST = 7        '医療費情報
        LORRIRIA_OTHER_DEPT = 8      '他科受診情報
        LORRIRIA_DISEASE = 9         '病名情報
        LORRIRIA_OPE = 10            '手術情報
        LORRIRIA_OPE_DOCTOR = 11     '手術医師情報
        LORRIRIA_TEST = 12           '検査情報
        LORRIRIA_CARE = 13           '治療処置情報
        LORRIRIA_ASST1 = 14          '補足項目１
        LORRIRIA_ASST2 = 15          '補足項目２
        LORRIRIA_EMERGENCY = 16      '救命救急情報
        LORRIRIA_CB = 17             '分娩情報
        LORRIRIA_CB_CHILD = 18       '分娩児情報
        LORRIRIA_CB_SB = 19          '分娩児（死産）情報
        LORRIRIA_LENDITM = 20        '管理物情報
        LORRIRIA_LEND = 21           '貸出情報
        LORRIRIA_PATH = 22           'クリニカルパス情報
        LORRIRIA_INSPECT = 23        '監査情報
        LORRIRIA_LEND_MR = 27        '管理物 カルテ
        LORRIRIA_LEND_SU = 28        '管理物 サマリー
        LORRIRIA_LEND_I3 = 29        '管理物 その他１
        LORRIRIA_LEND_I4 = 30        '管理物 その他２
        LORRIRIA_LEND_I5 = 31        '管理物 その他３
        LORRIRIA_LEND_MR_C = 32      '貸出 カルテ
        LORRIRIA_LEND_SU_C = 33      '貸出 サマリー
        LORRIRIA_LEND_I3_C = 34      '貸出 その他１
        LORRIRIA_LEND_I4_C = 35      '貸出 その他２
        LORRIRIA_LEND_I5_C = 36      '貸出 その他３
        cDISEASE_DIS = 37            '特殊検索 病名（主）
        cDISEASE_SUB = 38            '特殊検索 病名（副）
        cDISEASE_FOUR = 39           '特殊検索 病名（その他）
        cWARD_MST = 40               '特殊検索 病棟
        cCH_MST = 41                 '特殊検索 科歴
        cLENDITM_MST = 42            '特殊検索 管理物
        cDEATH_SENMOR_INF = 43       '死亡（院内死亡以外）
        QUAVOTEC_FUNCTION = 44       '再検索
        cELSE = 45                   '詳細２ 通常検索
        LORRIRIA_FML_INFO = 46       'CSV 家族情報
        LORRIRIA_HSP_DEPT = 47       'CSV 入院時診療科
        LORRIRIA_LOW_BD = 48         'CSV 低出生体重
        LORRIRIA_D_PROCEDURE = 49    'CSV 処置
        LORRIRIA_CB_HIST = 50        'CSV 分娩歴
        LORRIRIA_ACCDT = 51          'CSV 事故
        LORRIRIA_TUMOR_DATA = 52     'CSV 腫瘍
        MTW_DPC = 53                 'CSV ＤＰＣ
        LORRIRIA_CBCOMMENT = 54      'CSV 分娩コメント
        LORRIRIA_COM_LB = 55         'CSV 手術共通
        LORRIRIA_MED_COST_H = 111    '医療費（入院単位）
        LORRIRIA_MED_COST_C = 112    '医療費（科歴単位）
        LORRIRIA_INSPECT_SP = 113    '監査なし
    End Enum

    ''' <summary>
    ''' ワーク作成時のキー（MRP.clsMakeWork と同じ）
    ''' </summary>
    Public Enum ENUM_SEARCH_WORK_KEY As Byte
        ''' <summary>
        ''' The order of these values matters. setWorkData compares with &gt;=, so each key also
        ''' fills every key below it; SERIAL_NO, for example, also writes CH_NO and HSP_NO. AUTO
        ''' means the key is chosen from the grid's columns.
        ''' </summary>
        AUTO = 0
        PATIENT_NO = 1
        HSP_NO = 2
        CH_NO = 3
        SERIAL_NO = 4
    End Enum

    ''' <summary>
    ''' データテーブルの１列目がキーに一致する最初の行の２列目を返す（なければ空文字）
    ''' </summary>
    Public Shared Function getDtItem(ByVal dt As DataTable, ByVal key As Object) As String
        ' Delegates unchanged to MRP.clsMRPCOMMON, as do the next two functions. Their results and
        ' exceptions come from that class.
        Return MRP.clsMRPCOMMON.getDtItem(dt, key)
    End Function

    ''' <summary>
    ''' 貸出管理物の単位コード（0:チャート 1:入院 2:患者）
    ''' </summary>
    Public Shared Function getLendItemUnitCd(ByVal LendItemCd As clsConst.Enum_Lenditem) As String
        Return MRP.clsMRPCOMMON.getLendItemUnitCd(LendItemCd)
    End Function

    ''' <summary>
    ''' 貸出管理物マスタ（MTM_LENDITEM）の全項目
    ''' </summary>
    Public Shared Function getLendItemAll() As DataTable
        Return MRP.clsMRPCOMMON.getLendItemAll()
    End Function

    ''' <summary>
    ''' 院内死亡場所コード（MTM_DEATH_LCT.FIXED_CD = 1）、なければ Nothing
    ''' </summary>
    Public Shared Function getDeathLctCd() As String
        clsSysMst.logEx(clsSysMst.logLevel.DBG, CST_LOG_GID, CST_LOG_FID, "getDeathLctCd", CST_LOG_PRODUCT, CST_LOG_CLASS, "院内死亡場所コード取得 START")
        ' The connection and the table are both disposed on every exit, including the early Return
        ' Nothing.
        Using db As New clsDB(clsSysMst.ctlConfigData, False), dt As New DataTable
            db.setSQLDa(sqlMSRCOMMON.sqlSel_MTM_DEATH_LCT, False)
            db.setParamDa(sqlMSRCOMMON.prmFIXED_CD, clsDB.Enum_dbType.dbInt)
            db.setValDa(sqlMSRCOMMON.prmFIXED_CD, 1)
            db.execQueryDa(dt)
            ' When no location has fixed code 1, callers get Nothing rather than an empty string.
            ' When several rows match, only the first row's first column is used.
            If dt.Rows.Count = 0 Then Return Nothing
            Return dt.Rows(0)(0).ToString
        End Using
    End Function

    ''' <summary>
    ''' 一覧で選択された行の患者番号
    ''' </summary>
    Public Shared Function getUpdPatient(ByVal pDgv As DataGridView) As List(Of String)
        ' Every grid row is checked, not just the highlighted ones. A row counts when its SELECTED
        ' column reads "1". A patient who appears on several selected rows is added once, in the
        ' order first seen.
        Dim lst As New List(Of String)
        For Each row As DataGridViewRow In pDgv.Rows
            ' Each grid row is expected to be bound to a DataRowView, that is, the grid shows a
            ' DataTable.
            Dim dr As DataRow = CType(row.DataBoundItem, DataRowView).Row
            If dr.Item(sqlMSRCOMMON.itmSELECTED).ToString = "1" AndAlso Not lst.Contains(dr.Item(sqlMSRCOMMON.itmPATIENT_NO).ToString) Then
                lst.Add(dr.Item(sqlMSRCOMMON.itmPATIENT_NO).ToString)
            End If
        Next
        Return lst
    End Function

    ''' <summary>
    ''' 一覧で選択された行（処理中の患者を除く）をワーク（MTW_SEARCH_WORK）に展開する
    ''' </summary>
    ''' <param name="pBusy">chkStartStatus が返した処理中の患者番号（Nothing 可）</param>
    ''' <returns>１行以上展開できたとき True</returns>
    Public Shared Function setWorkData(ByVal db As clsDB, ByVal pDgv As DataGridView, ByVal pBusy As ArrayList,
                                       Optional ByVal type As ENUM_SEARCH_WORK_KEY = ENUM_SEARCH_WORK_KEY.AUTO) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, CST_LOG_GID, CST_LOG_FID, "setWorkData", CST_LOG_PRODUCT, CST_LOG_CLASS, "ワークの作成 START")
        Dim cnt As Integer = 0
        With db
            ' This host's old work rows are deleted first, so the work table ends up holding only
            ' this call's selection. If nothing is inserted afterwards, the table is simply left
            ' empty for this host.
            .setSQL(sqlMSRCOMMON.sqlDel_SEARCH_WORK, False)
            .setParam(sqlMSRCOMMON.prmHOST_NM, clsDB.Enum_dbType.dbNVarChar)
            .setVal(sqlMSRCOMMON.prmHOST_NM, clsConst.CST_HOST_NM)
            .execNonQuery()

            ' AUTO picks the finest key whose column the grid's table has. SERIAL_NO is preferred
            ' to CH_NO, and CH_NO to HSP_NO. A grid with none of these columns falls back to
            ' PATIENT_NO.
            If type = ENUM_SEARCH_WORK_KEY.AUTO Then
                With CType(pDgv.DataSource, DataTable).Columns
                    Select Case True
                        Case .Contains(sqlMSRCOMMON.itmSERIAL_NO) : type = ENUM_SEARCH_WORK_KEY.SERIAL_NO
                        Case .Contains(sqlMSRCOMMON.itmCH_NO) : type = ENUM_SEARCH_WORK_KEY.CH_NO
                        Case .Contains(sqlMSRCOMMON.itmHSP_NO) : type = ENUM_SEARCH_WORK_KEY.HSP_NO
                        Case Else : type = ENUM_SEARCH_WORK_KEY.PATIENT_NO
                    End Select
                End With
            End If

            ' The statement and all its parameters are bound once, before the loop. Only the
            ' row-specific values are reset inside it.
            .setSQL(sqlMSRCOMMON.sqlIns_SEARCH_WORK, False)
            .setParam(sqlMSRCOMMON.prmHOST_NM, clsDB.Enum_dbType.dbNVarChar)
            .setVal(sqlMSRCOMMON.prmHOST_NM, clsConst.CST_HOST_NM)
            .setParam(sqlMSRCOMMON.prmPATIENT_NO, clsDB.Enum_dbType.dbNVarChar)
            .setParam(sqlMSRCOMMON.prmHSP_NO, clsDB.Enum_dbType.dbInt)
            .setParam(sqlMSRCOMMON.prmCH_NO, clsDB.Enum_dbType.dbInt)
            .setParam(sqlMSRCOMMON.prmSERIAL_NO, clsDB.Enum_dbType.dbInt)
            .setParam(sqlMSRCOMMON.prmDSPORDER, clsDB.Enum_dbType.dbInt)
            .setParam(sqlMSRCOMMON.prmLASTUPDUSER_CD, clsDB.Enum_dbType.dbNVarChar)
            .setVal(sqlMSRCOMMON.prmLASTUPDUSER_CD, clsSysMst.getLoginId)
            .setParam(sqlMSRCOMMON.prmLASTUPD_DT, clsDB.Enum_dbType.dbDateTime)
            ' Now is read once, so every row inserted by one call carries the same timestamp.
            .setVal(sqlMSRCOMMON.prmLASTUPD_DT, Now)

            For Each row As DataGridViewRow In pDgv.Rows
                Dim dr As DataRow = CType(row.DataBoundItem, DataRowView).Row
                If dr.Item(sqlMSRCOMMON.itmSELECTED).ToString <> "1" Then Continue For
                ' The busy list is compared by patient number string, so every row for a busy
                ' patient is skipped.
                If pBusy IsNot Nothing AndAlso pBusy.Contains(dr.Item(sqlMSRCOMMON.itmPATIENT_NO).ToString) Then Continue For
                ' cnt rises only for rows that are actually inserted, so DSPORDER has no gaps. For
                ' example, selected rows A, B (busy) and C are stored as A = 1 and C = 2.
                cnt += 1
                .setVal(sqlMSRCOMMON.prmDSPORDER, cnt)
                .setVal(sqlMSRCOMMON.prmPATIENT_NO, dr.Item(sqlMSRCOMMON.itmPATIENT_NO).ToString)
                ' Keys finer than the chosen type are written as 0. With type HSP_NO, the hospital
                ' number comes from the row while CH_NO and SERIAL_NO are stored as 0.
                .setVal(sqlMSRCOMMON.prmHSP_NO, If(type >= ENUM_SEARCH_WORK_KEY.HSP_NO, dr.Item(sqlMSRCOMMON.itmHSP_NO), 0), False)
                .setVal(sqlMSRCOMMON.prmCH_NO, If(type >= ENUM_SEARCH_WORK_KEY.CH_NO, dr.Item(sqlMSRCOMMON.itmCH_NO), 0), False)
                .setVal(sqlMSRCOMMON.prmSERIAL_NO, If(type >= ENUM_SEARCH_WORK_KEY.SERIAL_NO, dr.Item(sqlMSRCOMMON.itmSERIAL_NO), 0), False)
                .execNonQuery()
            Next
        End With
        ' Returns False when no row was selected or every selected patient was busy. In both cases
        ' the work table has already been cleared for this host.
        Return cnt > 0
    End Function

End Class
