' Shared helpers for the medical records reporting module. They look up a code's paired value in a
' two-column DataTable, clear the per-host work tables behind each report, and read the
' lending-item master table MTM_LENDITEM. getDtItem and DelWork log their start at debug level
' through clsSysMst.logEx with this class's log constants. Every method rethrows any error to its
' caller unchanged. DelWork runs on a clsDB the caller supplies, while both lending-item reads
' open and dispose their own clsDB built from clsSysMst.ctlConfigData.
Imports TELREMEX
Imports TELREMEX.clsConst


Public Class clsMRPCOMMON
    ''' <summary>
    ''' Product label passed with the other log constants to every clsSysMst.logEx call here; it is
    ''' Public so other classes can log under the same product.
    ''' </summary>
    Public Const CST_LOG_PRODUCT As String = "診療情報管理"
    Const CST_LOG_GID As String = "MRP"         'ログ用機能ＩＤ
    Const CST_LOG_FID As String = "clsMRPCOMMON"          'ログ用クラスＩＤ
    Const CST_LOG_CLASS As String = "共通処理"

    'sql文の種類
    Public Enum Enum_Tbl_CD As Byte
        ''' <summary>
        ''' Codes start at 1 and fit the Byte base type, so a zero value matches no member.
        ''' </summary>
        QUAVOTEC_BASICINFO = 1       '基本情報
        LORRIRIA_HSP = 2             '入院情報
        LORRIRIA_CH = 3              '同一入院情報
        LORRIRIA_DEATH = 4           '死亡情報
        LORRIRIA_WARD = 5            '病棟情報
        LORRIRIA_DOCTOR = 6          '診療科別主治医情報
        LORRIRIA_MED_COST = 7        '診療科情報
        LORRIRIA_OTHER_DEPT = 8      '診療科・入退院別の費用集計情報
        LORRIRIA_DISEASE = 9         '傷病情報
        LORRIRIA_OPE = 10            '手術情報
        LORRIRIA_OPE_DOCTOR = 11     '手術・術者リスト
        LORRIRIA_TEST = 12           '検査情報
        LORRIRIA_CARE = 13           '看護業務情報
        LORRIRIA_ASST1 = 14          '厚生業務情報
        LORRIRIA_ASST2 = 15          '厚生業務・リハビリ情報
        LORRIRIA_EMERGENCY = 16      '緊急カンファレンス情報
        LORRIRIA_CB = 17             'ＣＢ情報
        LORRIRIA_CB_CHILD = 18       'ＣＢ項目情報
        LORRIRIA_CB_SB = 19          'ＣＢ・改善アウトカム情報
        LORRIRIA_LENDITM = 20        '貸出文書情報
        LORRIRIA_LEND = 21           '貸出情報
        LORRIRIA_PATH = 22           '経路情報
        LORRIRIA_INSPECT = 23        '検診情報
    End Enum

    ''' <summary>
    ''' ワーク削除時に使用するクエリー
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ENUM_SQL_DEL_WORK As Byte
        ''' <summary>
        ''' DelWork returns without running SQL for NONE or for any value it has no Case for. Each
        ''' other member's value is the number in its name divided by ten, e.g. MRP120 = 12.
        ''' </summary>
        NONE = 0
        MRP030 = 3
        MRP040 = 4
        MRP050 = 5
        MRP060 = 6
        MRP070 = 7
        MRP080 = 8
        MRP090 = 9
        MRP100 = 10
        MRP110 = 11
        MRP120 = 12
        MRP130 = 13
        MRP140 = 14
        MRP150 = 15
        MRP160 = 16
        MRP170 = 17
        MRP180 = 18
    End Enum

    ''' <summary>
    ''' Treats column 0 of dt as the key column and returns column 1 of the first row whose key
    ''' equals key, as a string. It returns String.Empty when no row matches. The filter text is
    ''' built by concatenation, so key must already be in a form the DataTable.Select expression
    ''' syntax accepts.
    ''' </summary>
    Public Shared Function getDtItem(ByVal dt As DataTable, ByVal key As Object) As String
        clsSysMst.logEx(clsSysMst.logLevel.DBG, CST_LOG_GID, CST_LOG_FID, "getDtItem", CST_LOG_PRODUCT, CST_LOG_CLASS, "データテーブルよりキー値に一致するデータを取得 START")

        Dim selectRows() As DataRow

        Try
            Dim typeCol As Type = dt.Columns(0).DataType

            ' String and DateTime keys need quotes in a Select expression, and other types are
            ' compared bare. For a String column named CD and key 01 the filter is CD='01'; for an
            ' Int32 column it would be CD=1.
            If typeCol = Type.GetType("System.String") OrElse typeCol = Type.GetType("System.DateTime") Then
                selectRows = dt.Select(dt.Columns(0).ColumnName & "='" & key & "'")
            Else
                selectRows = dt.Select(dt.Columns(0).ColumnName & "=" & key)
            End If

            ' Only the first match is used, so duplicate keys in dt return the value of whichever
            ' row comes first.
            If Not selectRows Is Nothing AndAlso selectRows.Length >= 1 Then
                ' A DBNull value in column 1 also yields an empty string through ToString.
                Return selectRows(0)(1).ToString
            Else
                Return String.Empty
            End If

        Catch up As Exception
            Throw
        Finally
            ' Runs on every exit, including the Return paths and a rethrown exception.
            selectRows = Nothing
        End Try
    End Function

    ''' <summary>
    ''' ワークテーブルのデータをクリアする
    ''' </summary>
    ''' <param name="db"></param>
    ''' <remarks></remarks>
    Public Shared Sub DelWork(ByVal db As clsDB, ByVal key As ENUM_SQL_DEL_WORK, Optional ByVal AutoTran As Boolean = True)
        ' Picks the set of DELETE statements for the report group in key and runs them one by one
        ' on db. Each set starts with MTW_SEARCH_WORK, followed by that report's own work tables.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, CST_LOG_GID, CST_LOG_FID, "DelWork", CST_LOG_PRODUCT, CST_LOG_CLASS, "指定された帳票群のワークを削除 START")

        Dim sql() As String      '実行SQL
        Dim val As String        '実行文結果代入

        Try
            'クエリー設定
            Select Case key
                '複数帳票で使用するクエリー群 / MRP030（退院時要約情報）
                Case ENUM_SQL_DEL_WORK.MRP030
                    ' ReDim takes the upper bound, so sql(2) holds three statements.
                    ReDim sql(2)
                    'MRP030（退院時要約情報）
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_BASIC WHERE HOST_NM=@HOST_NM"
                    sql(2) = "DELETE FROM MTW_SEARCH_DISEASE WHERE HOST_NM = @HOST_NM"

                    'MRP040（サマリ－情報）
                Case ENUM_SQL_DEL_WORK.MRP040
                    ReDim sql(7)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_HSP WHERE HOST_NM=@HOST_NM"
                    sql(2) = "DELETE FROM MTW_SEARCH_DPC WHERE HOST_NM=@HOST_NM"
                    sql(3) = "DELETE FROM MTW_DPC_HSP_PRINT_DISEASE WHERE HOST_NM=@HOST_NM"
                    sql(4) = "DELETE FROM MTW_DPC_HSP_PRINT_OPE WHERE HOST_NM=@HOST_NM"
                    sql(5) = "DELETE FROM MTW_DPC_HSP_PRINT_ASST WHERE HOST_NM=@HOST_NM"
                    sql(6) = "DELETE FROM MTW_DPC_HSP_PRINT_MED_COST WHERE HOST_NM=@HOST_NM"
                    sql(7) = "DELETE FROM MTW_DPC_HSP_PRINT_HEADING WHERE HOST_NM=@HOST_NM"

                    'MRP050（同一入退院集計情報）
                Case ENUM_SQL_DEL_WORK.MRP050
                    ReDim sql(3)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_CH WHERE HOST_NM=@HOST_NM"
                    sql(2) = "DELETE FROM MTW_DPC_CH_PRINT_HEADING WHERE HOST_NM=@HOST_NM"
                    sql(3) = "DELETE FROM MTW_DPC_CH_PRINT_DETAILS WHERE HOST_NM=@HOST_NM"

                    'MRP060（傷病一覧）
                Case ENUM_SQL_DEL_WORK.MRP060
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_DISEASE WHERE HOST_NM=@HOST_NM"

                    'MRP070（手術一覧）
                Case ENUM_SQL_DEL_WORK.MRP070
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_OPE WHERE HOST_NM=@HOST_NM"

                    'MRP080（看護記録過不足情報）
                Case ENUM_SQL_DEL_WORK.MRP080
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_CARE WHERE HOST_NM=@HOST_NM"

                    'MRP090（診療録未作成状況）
                Case ENUM_SQL_DEL_WORK.MRP090
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_TEST WHERE HOST_NM=@HOST_NM"

                    'MRP100（リハビリ説明書・治療計画書未作成状況（医師））
                Case ENUM_SQL_DEL_WORK.MRP100
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_ASST1 WHERE HOST_NM=@HOST_NM"

                    'MRP110（リハビリ説明書・治療計画書未作成状況（PT）等）
                Case ENUM_SQL_DEL_WORK.MRP110
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_ASST2_LIST WHERE HOST_NM=@HOST_NM"

                    'MRP120（ＣＢ集計一覧）
                Case ENUM_SQL_DEL_WORK.MRP120
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_CB WHERE HOST_NM=@HOST_NM"

                    'MRP121（ＣＢ・改善アウトカム集計一覧）
                Case ENUM_SQL_DEL_WORK.MRP130
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_CB_CHD WHERE HOST_NM=@HOST_NM"

                    'MRP140（緊急カンファレンス集計一覧）
                Case ENUM_SQL_DEL_WORK.MRP140
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_EMERGENCY WHERE HOST_NM=@HOST_NM"

                    'MRP150（経路別入院患者一覧）
                Case ENUM_SQL_DEL_WORK.MRP150
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_PATH WHERE HOST_NM=@HOST_NM"

                    'MRP160（貸出文書集計一覧）
                Case ENUM_SQL_DEL_WORK.MRP160
                    ReDim sql(2)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_LENDITM WHERE HOST_NM=@HOST_NM"
                    sql(2) = "DELETE FROM MTW_SEARCH_LEND WHERE HOST_NM = @HOST_NM"

                    'MRP170（文書貸出・返却状況一覧）
                Case ENUM_SQL_DEL_WORK.MRP170
                    ReDim sql(1)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_LEND WHERE HOST_NM = @HOST_NM"

                    'MRP180（検診一覧）
                Case ENUM_SQL_DEL_WORK.MRP180
                    ReDim sql(2)
                    sql(0) = "DELETE FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM"
                    sql(1) = "DELETE FROM MTW_SEARCH_INSPECT_ITEM WHERE HOST_NM=@HOST_NM"
                    sql(2) = "DELETE FROM MTW_SEARCH_INSPECT WHERE HOST_NM=@HOST_NM"

                ' Leaves before any SQL runs; the Finally block still clears sql.
                Case Else
                    Exit Sub
            End Select

            '実行
            For Each val In sql
                ' Each statement is prepared and executed separately, with AutoTran passed to
                ' execNonQuery unchanged. If one throws, the loop stops, the statements after it
                ' do not run, and the exception reaches the caller.
                With db
                    '2014/01/06 数値項目パフォーマンス改修
                    .setSQL(val, False)
                    ' Each delete matches only rows for this workstation, and rows written by
                    ' other hosts stay in place.
                    .setParam("@HOST_NM", SqlDbType.NVarChar)
                    ' CST_HOST_NM comes from the imported clsConst and fills the same parameter
                    ' for every statement in the set.
                    .setVal("@HOST_NM", CST_HOST_NM)
                    .execNonQuery(AutoTran)
                    '2014/01/06 数値項目パフォーマンス改修
                End With
            Next

        Catch up As Exception
            Throw
        Finally
            sql = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' 指定された貸出文書項目の単位コードを返す
    ''' </summary>
    ''' <param name="LendItemCd"></param>
    ''' <remarks></remarks>
    Public Shared Function getLendItemUnitCd(ByVal LendItemCd As clsConst.Enum_Lenditem) As String
        'ローカル変数宣言
        Dim dtLend As DataTable  'データテーブル<br />
        Dim db As clsDB          'Clsd接続クラス

        Try
            ' Returns UNIT_CD for one lending item, or Nothing when the master has no row for it.
            ' It opens its own read-only data-adapter connection rather than taking one from the
            ' caller.
            dtLend = New DataTable
            '### CLOSE対応<br />
            Using dtLend

                'ユーティリティマスタ(MTM_LENDITEM)をコネクション
                db = New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                ' The Using blocks dispose db and dtLend when the Return statements leave them.
                Using db
                    '単位コードを取得する処理
                    With db
                        '2014/01/06 数値項目パフォーマンス改修
                        .setSQLDa("SELECT TOP 1 UNIT_CD FROM MTM_LENDITEM WHERE LENDITEM_CD = @LENDITEM_CD", False)
                        .setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' The enum value itself is handed to setValDa for an NVarChar parameter;
                        ' how it is turned into text is left to clsDB.
                        .setValDa("@LENDITEM_CD", LendItemCd)
                        .execQueryDa(dtLend)
                        '2014/01/06 数値項目パフォーマンス改修
                    End With

                    ' Callers must handle Nothing as well as a string.
                    If dtLend.Rows.Count = 0 Then Return Nothing

                    ' TOP 1 limits the result to one row, and the Object in column 0 is converted
                    ' to the String return type.
                    Return dtLend.Rows(0).Item(0)
                End Using

            End Using

        Catch up As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 指定された貸出文書すべての項目を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getLendItemAll() As DataTable
        'ローカル変数宣言
        Dim dtLend As DataTable  'データテーブル<br />
        Dim db As clsDB          'Clsd接続クラス

        Try
            ' Loads code, unit code and short name for each lending item, one row per item, in the
            ' order the query returns them.
            dtLend = New DataTable
            '### CLOSE対応<br />
            Using dtLend

                'ユーティリティマスタ(MTM_LENDITEM)をコネクション
                db = New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)

                Using db
                    '項目を取得する処理
                    With db
                        '2014/01/06 数値項目パフォーマンス改修
                        .setSQLDa("SELECT LENDITEM_CD,UNIT_CD,LENDITEM_RNM FROM MTM_LENDITEM WHERE LENDITEM_NM <> ''", False)
                        ' The filter drops rows whose LENDITEM_NM is empty. Under SQL comparison
                        ' rules it also drops rows where LENDITEM_NM is NULL.
                        .execQueryDa(dtLend)
                        '2014/01/06 数値項目パフォーマンス改修
                    End With

                    ' The column order LENDITEM_CD, UNIT_CD, LENDITEM_RNM puts the code in column
                    ' 0 and the unit in column 1, the layout getDtItem reads.
                    Return dtLend
                End Using

            End Using

        Catch up As Exception
            Throw
        End Try
    End Function


End Class
