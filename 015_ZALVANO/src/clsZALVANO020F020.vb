' Turns the ticked conditions on ZALVANO020F020 into SQL condition text and matching database
' parameters for a search over patient, admission, department-history and lending records.
' SetConditionInfo records one CtlValues entry per ticked condition in pOrdConditionInfo, keyed by
' control name. SetDetailSqlByTbl turns those entries into five table-grouped fragments, and
' SetDetailSql joins them in a fixed order. SetDetailParameters walks the same entries and
' registers on a clsDB only the parameters that the fragments reference. Both sides keep one
' shared rule: an empty value becomes an IS NULL test and gets no parameter, so the SQL never
' names a parameter that was not set.
Option Explicit On 

Imports System.Collections.Specialized
Imports BRIVIVEL
Imports TELREMEX
Imports BCP
Imports MEN

''' <summary>
''' Reads the ticked conditions from ZALVANO020F020 into pOrdConditionInfo, then turns them into SQL
''' fragments and matching parameters. Every public method reads the screen again first, so the
''' fragments and the parameters only agree if the screen does not change between the two calls.
''' </summary>
Public NotInheritable Class clsZALVANO020F020
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable


#Region "定数"
    '定数－項目確認値
    Private Const CST_STR_PERCENT As String = "%"  '条件座標系生成時確認で利用
    ''' <summary>
    ''' Default for the optional values of CtlValues, so a condition built without values carries
    ''' empty strings, which the SQL builder treats as a search for NULL.
    ''' </summary>
    Private Const CST_STR_EMPTY As String = ""     '条件座標系生成時確認で利用
    ''' <summary>
    ''' Used with two meanings: as the negation flag on PluralValue_NotMatch entries ("1" means not
    ''' equal), and as the match-criterion value that SetDetailParameters turns into a prefix
    ''' pattern.
    ''' </summary>
    Private Const CST_STR_ONE As String = "1"      '条件座標系生成時確認で利用
#End Region

#Region "列挙体"
    ''' <summary>
    ''' 抽出条件キー
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Enum_ConditionKey
        ''' <summary>
        ''' Members are turned into the Hashtable keys "0" to "4" through CInt(...).ToString.
        ''' SetDetailSqlByTbl stores under these keys and SetDetailSql reads them back, so both must
        ''' keep that same conversion.
        ''' </summary>
        BasicInfo = 0
        Hsp = 1
        ''' <summary>
        ''' Department-history conditions, which use the SRH_CH alias.
        ''' </summary>
        Ch = 2
        Lend = 3
        ''' <summary>
        ''' Holds the INNER JOIN for the years-without-admission test rather than AND conditions.
        ''' </summary>
        SpecialSelect = 4
    End Enum
    ''' <summary>
    ''' 画面項目値種別
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum Enum_CtlValueType As Integer
        ''' <summary>
        ''' A single value in CtlValue1; the only parameter is DbParm1Name, and only when the value
        ''' is non-empty.
        ''' </summary>
        SingleValue = 0              '単一値
        ''' <summary>
        ''' CtlValue1 is the From bound and CtlValue2 the To bound, each with its own parameter
        ''' name. Either one may be empty.
        ''' </summary>
        PluralValue_FromTo = 1       'From-Toで表現される複数値
        ''' <summary>
        ''' CtlValue1 holds the compared value and CtlValue2 holds the negation flag "0" or "1". The
        ''' flag only shapes the SQL text and is never sent as a parameter.
        ''' </summary>
        PluralValue_NotMatch = 2     '等価検索複数値（否定表現あり）
        ''' <summary>
        ''' CtlValue1 holds the search text and CtlValue2 holds the match-criterion number. That
        ''' number is sent as the second parameter and also picks how the LIKE pattern is wrapped in
        ''' percent signs.
        ''' </summary>
        PluralValue_BroadMatch = 3   '部分一致検索複数値       
    End Enum

    ''' <summary>
    ''' Passed through every public method into SetConditionInfo.
    ''' </summary>
    Public Enum Enum_SelType
        NormalSelect = 1   'abNormalSelect
        DetailSelect = 2   'abDetailSelect
        SearchSelect = 3   'SearchSelect
    End Enum

#End Region

    ''' <summary>
    ''' Used only to split the From/To date pairs through getFromToValue. After Dispose it is
    ''' Nothing, so a later call that reaches a ticked date condition would fail there.
    ''' </summary>
    Private cliCom As New clsCom()
    ''' <summary>
    ''' 抽出条件情報
    ''' </summary>
    ''' <remarks>１行の抽出条件情報であるCtlValuesを配列に格納する
    ''' PrimaryKey:項目名
    ''' Value:CtlValues
    ''' </remarks>
    Private pOrdConditionInfo As New OrderedDictionary(0)

#Region "構造体"
    ''' <summary>
    ''' 抽出条件単位の情報を格納する
    ''' </summary>
    ''' <remarks></remarks>
    Private Structure CtlValues
        ''' <summary>
        ''' Name of the first database parameter. For a From-To entry it is the From parameter.
        ''' </summary>
        Public DbParm1Name As String
        ''' <summary>
        ''' Second parameter name. It is String.Empty for single-value and negation entries, whose
        ''' second slot is not a parameter.
        ''' </summary>
        Public DbParm2Name As String
        ''' <summary>
        ''' Database type passed to setParamDa for both parameters of the entry. For date entries
        ''' the values are still strings in yyyy/MM/dd form.
        ''' </summary>
        Public DbItemType As clsDB.Enum_dbType
        ''' <summary>
        ''' Decides in SetDetailParameters which parameters are registered and how CtlValue1 and
        ''' CtlValue2 are read.
        ''' </summary>
        Public ValueType As Enum_CtlValueType
        ''' <summary>
        ''' Screen text taken at the time SetConditionInfo ran. Empty means the condition searches
        ''' for NULL.
        ''' </summary>
        Public CtlValue1 As String
        ''' <summary>
        ''' Second value. It is the To bound, the match criterion or the negation flag, depending on
        ''' ValueType.
        ''' </summary>
        Public CtlValue2 As String

        ''' <summary>
        ''' 抽出条件単位の情報を設定する
        ''' </summary>
        ''' <param name="pDbParm1Name">DB項目１名</param>
        ''' <param name="pDbParm2Name">DB項目２名（複数値の場合・以降省略）</param>
        ''' <param name="pDbItemType">DB項目タイプ</param>
        ''' <param name="pValueType">CtlValue種別</param>
        ''' <param name="pValue1">項目１の値（以降省略可）</param>
        ''' <param name="pValue2">項目２の値（複数値の場合・）（以降省略可）</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal pDbParm1Name As String,
                       ByVal pDbParm2Name As String,
                       ByVal pDbItemType As clsDB.Enum_dbType,
                       ByVal pValueType As Enum_CtlValueType,
                       Optional pValue1 As String = CST_STR_EMPTY,
                       Optional pValue2 As String = CST_STR_EMPTY)

            ' Plain field copy. The optional values default to the empty constant, which keeps
            ' single-value entries built with four arguments in the NULL-search state.
            DbParm1Name = pDbParm1Name
            DbParm2Name = pDbParm2Name
            DbItemType = pDbItemType
            ValueType = pValueType
            CtlValue1 = pValue1
            CtlValue2 = pValue2
        End Sub

    End Structure
#End Region

#Region "Dispose"

    ''' <summary>
    ''' Drops the references to the helper and to the condition store. The store is rebuilt by the
    ''' next SetConditionInfo, but cliCom is not re-created.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If disposing = True Then
            cliCom = Nothing
            pOrdConditionInfo = Nothing
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Releases the managed references first and then stops the runtime from calling the
        ' finalizer for this instance.
        Dispose(True)
        MyBase.Finalize()
        System.GC.SuppressFinalize(Me)
    End Sub

#End Region


    ''' <summary>
    ''' 抽出条件を満たすSQL文を生成する
    ''' </summary>
    ''' <param name="pFrm">画面フォーム</param>
    ''' <param name="frmCondition">検索条件画面</param>
    ''' <param name="eConditonExeMode">条件リスト取込とする（抽出実行とする）</param>
    ''' <returns>SQL文字列</returns>
    ''' <remarks></remarks>
    Public Function SetDetailSql(ByRef pFrm As frmBase,
                                 ByVal frmCondition As ZALVANO020F020,
                                 ByVal eConditonExeMode As ZALVANO020F020.Enum_SrchExeMode,
                                 ByVal eSelType As clsZALVANO020F020.Enum_SelType) As String

        pFrm.log(clsSysMst.logLevel.DBG, "SetDetailSql", "条件検索ＳＱＬ作成 Start")

        ' Any failure while reading the screen or building the text is rethrown unchanged to the
        ' caller.
        Try
            Dim stbSql As New System.Text.StringBuilder(0)

            ' KEY-ValueTABLE
            Dim ConditionTable As Hashtable

            ' Fills pOrdConditionInfo from the screen. SetDetailSqlByTbl runs SetConditionInfo
            ' again, so the fragments come from that second read.
            SetConditionInfo(pFrm, frmCondition, eSelType)
            ConditionTable = SetDetailSqlByTbl(pFrm, frmCondition, eConditonExeMode, eSelType)

            'SELECT句
            stbSql.Append(ConditionTable.Item(CInt(Enum_ConditionKey.BasicInfo).ToString).ToString)
            'FROM句
            stbSql.Append(ConditionTable.Item(CInt(Enum_ConditionKey.Hsp).ToString).ToString)
            ' Fragments go in the order basic info, admission, department history, special join,
            ' lending, which differs from the enum order. A group with nothing ticked adds an
            ' empty string. SetDetailSqlByTbl adds all five keys whenever it returns, so none of
            ' these lookups returns Nothing.
            stbSql.Append(ConditionTable.Item(CInt(Enum_ConditionKey.Ch).ToString).ToString)
            stbSql.Append(ConditionTable.Item(CInt(Enum_ConditionKey.SpecialSelect).ToString).ToString)
            stbSql.Append(ConditionTable.Item(CInt(Enum_ConditionKey.Lend).ToString).ToString)

            ' Example: ticking only patient number with "123" and lend item with a code gives "
            ' AND BI.PATIENT_NO = @B_PATIENT_NO AND SRH_LI.LENDITEM_CD = @L_LENDITEM_CD". If
            ' nothing is ticked the result is an empty string.
            Return stbSql.ToString

        Catch ex As Exception
            ' Rethrows with the original stack trace; the Try adds no handling.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 取得テーブル別に抽出条件を満たすSQL文を生成する
    ''' </summary>
    ''' <param name="pFrm">画面フォーム</param>
    ''' <param name="frmCondition">検索条件画面</param>
    ''' <param name="eConditonExeMode">条件リスト取込とする（抽出実行とする）</param>
    ''' <returns>SQL文字列</returns>
    ''' <remarks></remarks>
    Public Function SetDetailSqlByTbl(ByRef pFrm As frmBase,
                                      ByVal frmCondition As ZALVANO020F020,
                                      ByVal eConditonExeMode As ZALVANO020F020.Enum_SrchExeMode,
                                      ByVal eSelType As clsZALVANO020F020.Enum_SelType) As Hashtable

        ' Logs the start of the per-table build at debug level through the calling form.
        pFrm.log(clsSysMst.logLevel.DBG, "SetDetailSqlByTbl", "対象テーブル別条件検索ＳＱＬ作成 Start")

        Try

            ' Receives the five fragments under the string keys of Enum_ConditionKey, so callers
            ' can place each group of conditions separately.
            Dim ConditionTable As New Hashtable

            'OutPut条件関連のSQL文を格納する
            Dim stbSql As New System.Text.StringBuilder(0)

            '各抽出条件情報項目数（ページ数）分のStringBuilderを保持
            Dim stbHspSql As New System.Text.StringBuilder(0)
            ' The admission, department-history, special and lending fragments are built
            ' separately so that each can be placed next to the table it filters.
            Dim stbChSql As New System.Text.StringBuilder(0)
            Dim stbSpecialSql As New System.Text.StringBuilder(0)
            Dim stbLendSql As New System.Text.StringBuilder(0)

            ' Rebuilds the condition store. Every test below only asks whether a control name is a
            ' key and reads the stored values, so it never touches the controls' current state.
            SetConditionInfo(pFrm, frmCondition, eSelType)

            'Hshp関連のSQL文を格納する

            With frmCondition
                '予定日をN日以上過ぎているもの
                If pOrdConditionInfo.Contains(.chk003ZALVANO020F020.Name) Then
                    ' The bound is stored as a yyyy/MM/dd date that is today minus N days. With N
                    ' = 30 this keeps lending rows whose expected return date is strictly earlier
                    ' than the date 30 days back. The test is strictly less than, so a return date
                    ' on that exact day is not kept.
                    stbLendSql.Append(" AND SRH_LI.EXPECTBACK_DT < @ELAPSED_DAYS")
                End If

                '患者番号
                If pOrdConditionInfo.Contains(.chk008ZALVANO020F020.Name) Then
                    ' Single-value rule used by every plain code and number field below. Empty
                    ' screen text gives an IS NULL test with no parameter, and any text gives an
                    ' equality test whose parameter SetDetailParameters sets from CtlValue1.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk008ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        stbSql.Append(" AND BI.PATIENT_NO IS NULL ")
                    Else
                        stbSql.Append(" AND BI.PATIENT_NO = @B_PATIENT_NO")
                    End If
                End If

                '患者氏名
                If pOrdConditionInfo.Contains(.chk010ZALVANO020F020.Name) Then
                    ' Empty name text searches for a missing name; otherwise the four-way match
                    ' below is used.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk010ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        stbSql.Append(" AND BI.PATIENT_KNM IS NULL ")
                    Else
                        ' The branch chosen depends on the criterion number sent as
                        ' @B_RDO_PATIENT_KNM; each branch tests the current name and two previous
                        ' names against the same pattern. The branches differ only in that number,
                        ' because the real difference (prefix, suffix, contains, exact) is built
                        ' into @B_PATIENT_KNM by SetDetailParameters. A criterion outside 1 to 4
                        ' makes every branch false, so no rows match.
                        stbSql.Append(" AND ((1 = @B_RDO_PATIENT_KNM AND (BI.PATIENT_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS1_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS2_KNM LIKE @B_PATIENT_KNM)) " &
                                                       " OR " &
                                                       " (2 = @B_RDO_PATIENT_KNM AND (BI.PATIENT_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS1_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS2_KNM LIKE @B_PATIENT_KNM)) " &
                                                       " OR " &
                                                       " (3 = @B_RDO_PATIENT_KNM AND (BI.PATIENT_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS1_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS2_KNM LIKE @B_PATIENT_KNM)) " &
                                                       " OR " &
                                                       " (4 = @B_RDO_PATIENT_KNM AND (BI.PATIENT_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS1_KNM LIKE @B_PATIENT_KNM OR BI.PREVIOUS2_KNM LIKE @B_PATIENT_KNM)))")
                    End If
                End If

                '性別
                If pOrdConditionInfo.Contains(.chk013ZALVANO020F020.Name) Then
                    '性別の条件が空の場合
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk013ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Gender code taken from the combo box text; empty text gives IS NULL.
                        stbSql.Append(" AND BI.GENDER_CD IS NULL ")
                    Else
                        stbSql.Append(" AND BI.GENDER_CD = @B_GENDER_CD")
                    End If
                End If

                '初回来院日
                If pOrdConditionInfo.Contains(.chk016ZALVANO020F020.Name) Then

                    ' Both bounds empty means a search for a missing date. Only From gives a
                    ' same-or-later test, only To gives a same-or-earlier test, and both give
                    ' BETWEEN, which includes both ends. So a row dated exactly on a bound is
                    ' returned whether that bound stands alone or not.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk016ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                        String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk016ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                        stbSql.Append(" AND BI.FIRSTHSPVST_DT IS NULL ")
                    Else
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk016ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                            ' Example: From "A" with an empty To gives only the >= test with
                            ' @B_FIRSTHSPVST_DTFROM. SetDetailParameters also registers only the
                            ' From parameter, because it skips empty bounds.
                            stbSql.Append(" AND BI.FIRSTHSPVST_DT >= @B_FIRSTHSPVST_DTFROM")
                        Else
                            If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk016ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                                stbSql.Append(" AND BI.FIRSTHSPVST_DT <= @B_FIRSTHSPVST_DTTO")
                            Else
                                stbSql.Append(" AND BI.FIRSTHSPVST_DT BETWEEN @B_FIRSTHSPVST_DTFROM AND @B_FIRSTHSPVST_DTTO")
                            End If
                        End If
                    End If
                End If

                '最終退院日
                If pOrdConditionInfo.Contains(.chk020ZALVANO020F020.Name) Then

                    ' Same date rule as for the first visit date: both empty gives IS NULL, and
                    ' a single bound, like two, is inclusive.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk020ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                        String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk020ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                        stbSql.Append(" AND BI.LASTLEFTHSP_DT IS NULL ")
                    Else
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk020ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                            ' The To bound is empty here, so only the From parameter exists.
                            stbSql.Append(" AND BI.LASTLEFTHSP_DT >= @B_LASTLEFTHSP_DTFROM")
                        Else
                            If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk020ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                                stbSql.Append(" AND BI.LASTLEFTHSP_DT <= @B_LASTLEFTHSP_DTTO")
                            Else
                                stbSql.Append(" AND BI.LASTLEFTHSP_DT BETWEEN @B_LASTLEFTHSP_DTFROM AND @B_LASTLEFTHSP_DTTO")
                            End If
                        End If
                    End If
                End If

                '最終来院日
                If pOrdConditionInfo.Contains(.chk024ZALVANO020F020.Name) Then

                    ' Same date rule as for the first visit date.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk024ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                        String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk024ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                        stbSql.Append(" AND BI.LASTHSPVST_DT IS NULL ")
                    Else
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk024ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                            ' Only the From bound is set, so only the From parameter exists.
                            stbSql.Append(" AND BI.LASTHSPVST_DT >= @B_LASTHSPVST_DTFROM")
                        Else
                            If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk024ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                                stbSql.Append(" AND BI.LASTHSPVST_DT <= @B_LASTHSPVST_DTTO")
                            Else
                                stbSql.Append(" AND BI.LASTHSPVST_DT BETWEEN @B_LASTHSPVST_DTFROM AND @B_LASTHSPVST_DTTO")
                            End If
                        End If
                    End If
                End If

                '病歴番号：入院情報
                If pOrdConditionInfo.Contains(.chk029ZALVANO020F020.Name) Then
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk029ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Admission conditions refer to the SRH_HSP alias. Only the text is placed
                        ' in this fragment; placing it is left to the caller of SetDetailSqlByTbl.
                        stbHspSql.Append(" AND SRH_HSP.BYOREKI_NO IS NULL ")
                    Else
                        stbHspSql.Append(" AND SRH_HSP.BYOREKI_NO = @HSP_BYOREKI_NO")
                    End If
                End If
                '病棟：入院情報
                If pOrdConditionInfo.Contains(.chk031ZALVANO020F020.Name) Then
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk031ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Ward code from the combo text; empty text searches for a missing ward.
                        stbHspSql.Append(" AND SRH_HSP.WARD_CD IS NULL ")
                    Else
                        stbHspSql.Append(" AND SRH_HSP.WARD_CD = @HSP_WARD_CD")
                    End If
                End If
                '診療科：入院情報
                If pOrdConditionInfo.Contains(.chk034ZALVANO020F020.Name) Then
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk034ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Department code, with the same empty-means-NULL rule.
                        stbHspSql.Append(" AND SRH_HSP.DEPT_CD IS NULL ")
                    Else
                        stbHspSql.Append(" AND SRH_HSP.DEPT_CD = @HSP_DEPT_CD")
                    End If
                End If
                '医師：入院情報
                If pOrdConditionInfo.Contains(.chk037ZALVANO020F020.Name) Then
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk037ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Doctor code, with the same rule.
                        stbHspSql.Append(" AND SRH_HSP.DOCTOR_CD IS NULL ")
                    Else
                        stbHspSql.Append(" AND SRH_HSP.DOCTOR_CD = @HSP_DOCTOR_CD")
                    End If
                End If
                '退院日：入院情報
                If pOrdConditionInfo.Contains(.chk041ZALVANO020F020.Name) Then

                    ' Same date rule as for the first visit date; admission conditions go into
                    ' the Hsp fragment.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk041ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                        String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk041ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                        stbHspSql.Append(" AND SRH_HSP.OUT_HSP_DT IS NULL ")
                    Else
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk041ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                            ' From only, for the discharge date on the admission record.
                            stbHspSql.Append(" AND SRH_HSP.OUT_HSP_DT >= @HSP_OUT_HSP_DTFROM")
                        Else
                            If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk041ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                                stbHspSql.Append(" AND SRH_HSP.OUT_HSP_DT <= @HSP_OUT_HSP_DTTO")
                            Else
                                stbHspSql.Append(" AND SRH_HSP.OUT_HSP_DT BETWEEN @HSP_OUT_HSP_DTFROM AND @HSP_OUT_HSP_DTTO")
                            End If
                        End If
                    End If
                End If

                '病歴番号：科歴情報
                If pOrdConditionInfo.Contains(.chk046ZALVANO020F020.Name) Then

                    ' Same empty-means-NULL rule; department-history (CH) conditions use the SRH_CH
                    ' alias and go into the Ch fragment.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk046ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        stbChSql.Append(" AND SRH_CH.BYOREKI_NO IS NULL ")
                    Else
                        ' Equality on the history number for the department-history record.
                        stbChSql.Append(" AND SRH_CH.BYOREKI_NO = @CH_BYOREKI_NO")
                    End If
                End If
                '病棟：科歴情報
                If pOrdConditionInfo.Contains(.chk048ZALVANO020F020.Name) Then

                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk048ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Ward code on the department-history record, with the same
                        ' empty-means-NULL rule.
                        stbChSql.Append(" AND SRH_CH.WARD_CD IS NULL ")
                    Else
                        stbChSql.Append(" AND SRH_CH.WARD_CD = @CH_WARD_CD")
                    End If
                End If
                '診療科：科歴情報
                If pOrdConditionInfo.Contains(.chk051ZALVANO020F020.Name) Then

                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk051ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Department code on the department-history record.
                        stbChSql.Append(" AND SRH_CH.DEPT_CD IS NULL ")
                    Else
                        stbChSql.Append(" AND SRH_CH.DEPT_CD = @CH_DEPT_CD")
                    End If
                End If
                '医師：科歴情報
                If pOrdConditionInfo.Contains(.chk054ZALVANO020F020.Name) Then
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk054ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Doctor code on the department-history record.
                        stbChSql.Append(" AND SRH_CH.DOCTOR_CD IS NULL ")
                    Else
                        stbChSql.Append(" AND SRH_CH.DOCTOR_CD = @CH_DOCTOR_CD")
                    End If
                End If
                '終了日：科歴情報
                If pOrdConditionInfo.Contains(.chk058ZALVANO020F020.Name) Then

                    ' Same date rule as for the first visit date; department-history (CH) conditions
                    ' go into the Ch fragment.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk058ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                        String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk058ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                        stbChSql.Append(" AND SRH_CH.END_DT IS NULL ")
                    Else
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk058ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                            ' From only, for the end date on the department-history record.
                            stbChSql.Append(" AND SRH_CH.END_DT >= @CH_END_DTFROM")
                        Else
                            If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk058ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                                stbChSql.Append(" AND SRH_CH.END_DT <= @CH_END_DTTO")
                            Else
                                stbChSql.Append(" AND SRH_CH.END_DT BETWEEN @CH_END_DTFROM AND @CH_END_DTTO")
                            End If
                        End If
                    End If
                End If

                '過去N年間入院がない患者
                If pOrdConditionInfo.Contains(.nud064ZALVANO020F020.Name) Then
                    ' Added whenever the special tab is the selected tab, because SetConditionInfo
                    ' then always stores the nud064 entry. Unlike the other fragments this text
                    ' starts with INNER JOIN, not AND. It keeps lending rows whose patient has an
                    ' admission with discharge on or before @MAX_LEFTHSP_DT, where the admission
                    ' number matches or the lending row's admission number is 0, and the lending
                    ' row's CH_NO is at most 1.
                    stbSpecialSql.Append(" INNER JOIN (" &
                                         " SELECT HSP_A.PATIENT_NO,HSP_A.HSP_HISTORY_NO,HSP_A.OUT_HSP_DT" &
                                         " FROM LORRIRIA_HSP HSP_A" &
                                         " WHERE HSP_A.OUT_HSP_DT <= @MAX_LEFTHSP_DT" &
                                         " ) SP" &
                                         " ON LI.PATIENT_NO = SP.PATIENT_NO" &
                                         " AND (LI.HSP_HISTORY_NO = SP.HSP_HISTORY_NO  OR  LI.HSP_HISTORY_NO = 0)" &
                                         " AND  LI.CH_NO <= 1")
                End If

                '対象物
                If pOrdConditionInfo.Contains(.chk067ZALVANO020F020.Name) Then
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk067ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Lend item code from the combo text. Lending conditions use the SRH_LI
                        ' alias.
                        stbLendSql.Append(" AND SRH_LI.LENDITEM_CD IS NULL ")
                    Else
                        stbLendSql.Append(" AND SRH_LI.LENDITEM_CD = @L_LENDITEM_CD")
                    End If
                End If
                '伝票番号
                If pOrdConditionInfo.Contains(.chk070ZALVANO020F020.Name) Then
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk070ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        ' Slip code from the masked text box, with the same empty-means-NULL rule.
                        stbLendSql.Append(" AND SRH_LI.SLIP_CD IS NULL ")
                    Else
                        stbLendSql.Append(" AND SRH_LI.SLIP_CD = @L_SLIP_CD")
                    End If
                End If

                '貸出日
                If pOrdConditionInfo.Contains(.chk072ZALVANO020F020.Name) Then
                    ' Same date rule as for the first visit date; lending conditions go into
                    ' the Lend fragment.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk072ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                        String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk072ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                        stbLendSql.Append(" AND SRH_LI.ISSUE_DT IS NULL ")
                    Else
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk072ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                            ' From only, for the issue date of the lending record.
                            stbLendSql.Append(" AND SRH_LI.ISSUE_DT >= @L_ISSUE_DTFROM")
                        Else
                            If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk072ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                                stbLendSql.Append(" AND SRH_LI.ISSUE_DT <= @L_ISSUE_DTTO")
                            Else
                                stbLendSql.Append(" AND SRH_LI.ISSUE_DT BETWEEN @L_ISSUE_DTFROM AND @L_ISSUE_DTTO")
                            End If
                        End If
                    End If
                End If

                '借用者部門
                If pOrdConditionInfo.Contains(.chk076ZALVANO020F020.Name) Then
                    ' The negation flag in CtlValue2 is always "0" or "1", as set by
                    ' SetConditionInfo, so these four branches cover every case: empty with "1"
                    ' gives IS NOT NULL, empty with "0" gives IS NULL, a value with "1" gives <>,
                    ' and a value with "0" gives =. Only the last two use @L_BORROWER_DIV, and
                    ' only then does SetDetailParameters set it, because it skips empty values.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk076ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                       CType(pOrdConditionInfo.Item(.chk076ZALVANO020F020.Name), CtlValues).CtlValue2 = CST_STR_ONE Then
                        '項目なし AND 否定指定あり
                        stbLendSql.Append(" AND SRH_LI.BORROWER_DIV IS NOT NULL ")
                    Else
                        ' Empty value without negation: a search for rows with no borrower
                        ' division.
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk076ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                           CType(pOrdConditionInfo.Item(.chk076ZALVANO020F020.Name), CtlValues).CtlValue2 = "0" Then
                            '項目なし AND 否定指定なし
                            stbLendSql.Append(" AND SRH_LI.BORROWER_DIV IS NULL ")
                        Else
                            ' Value plus negation: rows whose division differs from the chosen
                            ' one. SQL <> does not return rows where the column is NULL.
                            If Not String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk076ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                               CType(pOrdConditionInfo.Item(.chk076ZALVANO020F020.Name), CtlValues).CtlValue2 = CST_STR_ONE Then
                                '項目あり AND 否定指定あり
                                stbLendSql.Append(" AND SRH_LI.BORROWER_DIV <> @L_BORROWER_DIV")
                            Else
                                stbLendSql.Append(" AND SRH_LI.BORROWER_DIV = @L_BORROWER_DIV")
                            End If
                        End If
                    End If
                End If

                '貸出目的
                If pOrdConditionInfo.Contains(.chk080ZALVANO020F020.Name) Then
                    ' Same four-way negation rule as the borrower division, applied to the lending
                    ' purpose code.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk080ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                       CType(pOrdConditionInfo.Item(.chk080ZALVANO020F020.Name), CtlValues).CtlValue2 = CST_STR_ONE Then
                        '項目なし AND 否定指定あり
                        stbLendSql.Append(" AND SRH_LI.LENDAIM_CD IS NOT NULL ")
                    Else
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk080ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                           CType(pOrdConditionInfo.Item(.chk080ZALVANO020F020.Name), CtlValues).CtlValue2 = "0" Then
                            '項目なし AND 否定指定なし
                            stbLendSql.Append(" AND SRH_LI.LENDAIM_CD IS NULL ")
                        Else
                            If Not String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk080ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                               CType(pOrdConditionInfo.Item(.chk080ZALVANO020F020.Name), CtlValues).CtlValue2 = CST_STR_ONE Then
                                '項目あり AND 否定指定あり
                                stbLendSql.Append(" AND SRH_LI.LENDAIM_CD <> @L_LENDAIM_CD")
                            Else
                                stbLendSql.Append(" AND SRH_LI.LENDAIM_CD = @L_LENDAIM_CD")
                            End If
                        End If
                    End If
                End If

                '貸出場所
                If pOrdConditionInfo.Contains(.chk084ZALVANO020F020.Name) Then
                    ' Same four-way negation rule, applied to the lending location code.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk084ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                       CType(pOrdConditionInfo.Item(.chk084ZALVANO020F020.Name), CtlValues).CtlValue2 = CST_STR_ONE Then
                        '項目なし AND 否定指定あり
                        stbLendSql.Append(" AND SRH_LI.LCT_CD IS NOT NULL ")
                    Else
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk084ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                           CType(pOrdConditionInfo.Item(.chk084ZALVANO020F020.Name), CtlValues).CtlValue2 = "0" Then
                            '項目なし AND 否定指定なし
                            stbLendSql.Append(" AND SRH_LI.LCT_CD IS NULL ")
                        Else
                            If Not String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk084ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                               CType(pOrdConditionInfo.Item(.chk084ZALVANO020F020.Name), CtlValues).CtlValue2 = CST_STR_ONE Then
                                '項目あり AND 否定指定あり
                                stbLendSql.Append(" AND SRH_LI.LCT_CD <> @L_LCT_CD")
                            Else
                                stbLendSql.Append(" AND SRH_LI.LCT_CD = @L_LCT_CD")
                            End If
                        End If
                    End If
                End If

                '返却予定日
                If pOrdConditionInfo.Contains(.chk088ZALVANO020F020.Name) Then
                    ' Same date rule as for the first visit date.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk088ZALVANO020F020.Name), CtlValues).CtlValue1) AndAlso
                        String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk088ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                        stbLendSql.Append(" AND SRH_LI.EXPECTBACK_DT IS NULL ")
                    Else
                        If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk088ZALVANO020F020.Name), CtlValues).CtlValue2) Then
                            ' From only, for the expected return date. This range condition is
                            ' separate from the elapsed-days test that also reads EXPECTBACK_DT.
                            stbLendSql.Append(" AND SRH_LI.EXPECTBACK_DT >= @L_EXPECTBACK_DTFROM")
                        Else
                            If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk088ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                                stbLendSql.Append(" AND SRH_LI.EXPECTBACK_DT <= @L_EXPECTBACK_DTTO")
                            Else
                                stbLendSql.Append(" AND SRH_LI.EXPECTBACK_DT BETWEEN @L_EXPECTBACK_DTFROM AND @L_EXPECTBACK_DTTO")
                            End If
                        End If
                    End If
                End If

                '借用者
                If pOrdConditionInfo.Contains(.chk092ZALVANO020F020.Name) Then
                    ' Borrower code from the combo text; empty text gives IS NULL.
                    If String.IsNullOrEmpty(CType(pOrdConditionInfo.Item(.chk092ZALVANO020F020.Name), CtlValues).CtlValue1) Then
                        stbLendSql.Append(" AND SRH_LI.BORROWER_CD IS NULL ")
                    Else
                        stbLendSql.Append(" AND SRH_LI.BORROWER_CD = @L_BORROWER_CD")
                    End If
                End If

            End With

            ' Keys are the numeric strings of Enum_ConditionKey. A group with no ticked condition
            ' is stored as an empty string, not left out.
            ConditionTable.Add(CInt(Enum_ConditionKey.BasicInfo).ToString, stbSql.ToString())
            ConditionTable.Add(CInt(Enum_ConditionKey.Hsp).ToString, stbHspSql.ToString())
            ConditionTable.Add(CInt(Enum_ConditionKey.Ch).ToString, stbChSql.ToString())
            ConditionTable.Add(CInt(Enum_ConditionKey.SpecialSelect).ToString, stbSpecialSql.ToString())
            ConditionTable.Add(CInt(Enum_ConditionKey.Lend).ToString, stbLendSql.ToString())

            ' The caller receives the five fragments even if all are empty.
            Return ConditionTable

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 抽出条件に対するパラメータ設定を行う
    ''' </summary>
    ''' <param name="pFrm">画面フォーム</param>
    ''' <param name="frmCondition">検索条件画面</param>
    ''' <param name="db">DBアクセスオブジェクト</param>
    ''' <param name="eConditonExeMode">条件リスト取込とする（抽出実行とする）</param>
    ''' <remarks></remarks>
    Public Sub SetDetailParameters(ByRef pFrm As frmBase,
                                   ByVal frmCondition As ZALVANO020F020,
                                   ByRef db As clsDB,
                                   ByVal eConditonExeMode As ZALVANO020F020.Enum_SrchExeMode,
                                   ByVal eSelType As clsZALVANO020F020.Enum_SelType)

        ' Logs the start of the parameter build at debug level.
        pFrm.log(clsSysMst.logLevel.DBG, "SetDetailParameters", "条件検索パラメータ作成 Start")

        Try
            Dim stbSql As New System.Text.StringBuilder(0)

            ' Rebuilds the entries from the screen. The parameters match the SQL only if the same
            ' ticks and values are read as when the SQL was built.
            SetConditionInfo(pFrm, frmCondition, eSelType)

            Dim objItem As CtlValues
            ' OrderedDictionary gives the entries in the order SetConditionInfo added them, so
            ' parameters are registered in screen order.
            For Each conditionInfo As DictionaryEntry In pOrdConditionInfo
                objItem = CType(conditionInfo.Value, CtlValues)

                ' The value type chosen in SetConditionInfo decides which of the two slots become
                ' parameters.
                Select Case objItem.ValueType
                    '部分一致検索複数値の場合
                    Case Enum_CtlValueType.PluralValue_BroadMatch
                        '項目が入力されていれば
                        If Not String.IsNullOrEmpty(objItem.CtlValue1) Then
                            ' The search text parameter is registered only when text was entered.
                            ' This matches the SQL, where empty text gives IS NULL without a
                            ' parameter.
                            db.setParamDa(objItem.DbParm1Name, objItem.DbItemType)

                            Select Case CType(objItem.CtlValue2, String)
                                '項目が入力されている＝前方一致
                                Case CST_STR_ONE
                                    ' Criterion "1" appends a percent sign. Example: "ABC" becomes
                                    ' "ABC%", which matches names starting with ABC.
                                    db.setValDa(objItem.DbParm1Name, objItem.CtlValue1 & CST_STR_PERCENT)
                                    '項目が入力されている＝後方一致
                                Case "2"
                                    ' Criterion "2" gives "%ABC", criterion "3" gives "%ABC%", and
                                    ' any other value sends the text unchanged for an exact LIKE.
                                    ' These three set the value by the literal name
                                    ' "@B_PATIENT_KNM".
                                    db.setValDa("@B_PATIENT_KNM", CST_STR_PERCENT & objItem.CtlValue1)
                                    '項目が入力されている＝部分一致
                                Case "3"
                                    db.setValDa("@B_PATIENT_KNM", CST_STR_PERCENT & objItem.CtlValue1 & CST_STR_PERCENT)
                                    '項目が入力されている＝完全一致
                                Case Else
                                    db.setValDa("@B_PATIENT_KNM", objItem.CtlValue1)

                            End Select

                            '2つめのパラメータ項目（一致条件）
                            db.setParamDa(objItem.DbParm2Name, objItem.DbItemType)
                            ' The criterion number itself is sent as @B_RDO_PATIENT_KNM, and the
                            ' SQL uses it to choose one of its four OR branches.
                            db.setValDa(objItem.DbParm2Name, objItem.CtlValue2)
                        End If
                        'From-Toの複数値の場合
                    Case Enum_CtlValueType.PluralValue_FromTo
                        ' Each bound is registered only when it is non-empty. This mirrors the SQL
                        ' builder, which names only the bounds that are present, so a From-only
                        ' date sends only the From parameter.
                        If Not String.IsNullOrEmpty(objItem.CtlValue1) Then
                            db.setParamDa(objItem.DbParm1Name, objItem.DbItemType)
                            db.setValDa(objItem.DbParm1Name, objItem.CtlValue1)
                        End If
                        '2つめの項目値が設定されている
                        If Not String.IsNullOrEmpty(objItem.CtlValue2) Then
                            db.setParamDa(objItem.DbParm2Name, objItem.DbItemType)
                            db.setValDa(objItem.DbParm2Name, objItem.CtlValue2)
                        End If
                        '単一値の場合
                    Case Else
                        '項目が入力されている＝空欄の場合は値が入らない
                        If Not String.IsNullOrEmpty(objItem.CtlValue1) Then
                            ' Also handles PluralValue_NotMatch entries. Only the value in
                            ' CtlValue1 is sent, because their negation flag is already part of
                            ' the SQL text as = or <>.
                            db.setParamDa(objItem.DbParm1Name, objItem.DbItemType)
                            db.setValDa(objItem.DbParm1Name, objItem.CtlValue1)
                        End If

                End Select

            Next

        Catch ex As Exception
            ' Any failure from the parameter calls is rethrown unchanged.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' KEY-VALUE配列に各項目の入力状況を格納する
    ''' </summary>
    ''' <param name="pFrm">画面フォーム</param>
    ''' <remarks></remarks>
    Private Sub SetConditionInfo(ByRef pFrm As frmBase,
                                 ByRef frmCondition As ZALVANO020F020,
                                 ByVal eSelType As clsZALVANO020F020.Enum_SelType)

        ' Logs at debug level on every call. Because the public methods call this repeatedly, one
        ' search logs it more than once.
        pFrm.log(clsSysMst.logLevel.DBG, "SetConditionInfo", "条件値を設定 Start")
        ' Starts from a new store on every call, so Add never meets a key left over from an
        ' earlier read. Each key below is added at most once per call.
        Try

            'SQL文を連結する前の条件情報を格納する
            pOrdConditionInfo = New OrderedDictionary(0)


            ' Names of the panels and tab pages whose conditions are read on this call. A
            ' condition on a page not in this set is ignored even if its checkbox is ticked.
            Dim CheckPageList As New HashSet(Of String)
            Dim i As Integer

            '検索条件画面のタブページの状態を保持
            With frmCondition

                '特殊処理タブ選択時は、そのタブのみを対象とする

                If (.tab006ZALVANO020F020.SelectedTab.Name = .tpg062ZALVANO020F020.Name) Then
                    ' When the special tab is selected, only its entry is read and every other
                    ' tick is ignored. The SQL then holds only the join fragment.
                    CheckPageList.Add(.tpg062ZALVANO020F020.Name)
                Else

                    '①チェックリストボタンについてPANEL表示＝trueの場合
                    If .pnl002ZALVANO020F020.Visible = True Then
                        ' The checklist panel is read only while it is visible.
                        CheckPageList.Add(.pnl002ZALVANO020F020.Name)
                    End If
                    '②特殊処理以外のタブページ
                    For i = 0 To .tab006ZALVANO020F020.TabCount() - 1
                        ' Every tab page except the special one is read, whether or not it is the
                        ' selected tab.
                        If .tab006ZALVANO020F020.TabPages(i).Name <> .tpg062ZALVANO020F020.Name Then
                            CheckPageList.Add(.tab006ZALVANO020F020.TabPages(i).Name)
                        End If
                    Next
                End If
            End With

            With frmCondition
                Dim BeginDT As DateTime
                Dim StringDateArray As String()
                Dim strDBparam As String
                Dim strSelValue As String
                Dim hspSelValue As String

                '「① 基本情報」の条件取得
                If CheckPageList.Contains(.pnl002ZALVANO020F020.Name) Then

                    '予定日をN日以上過ぎているもの
                    If .pnl002ZALVANO020F020.Visible = True AndAlso
                       .chk003ZALVANO020F020.Checked = True Then
                        ' Empty day count is written back to the control as "1", so the screen
                        ' itself changes and later reads see 1. Non-numeric text makes the Integer
                        ' conversion below throw, and the Catch rethrows it.
                        If String.IsNullOrEmpty(.nud004ZALVANO020F020.Text) Then
                            .nud004ZALVANO020F020.Text = "1"
                        End If

                        ' Counts back from the current date and time. With 30 entered, BeginDT is
                        ' 30 days before now.
                        BeginDT = CType(DateAdd(DateInterval.Day, CType(.nud004ZALVANO020F020.Text, Integer) * (-1), Now()), Date)
                        ' Stored as a yyyy/MM/dd string with a date type, which drops the time of
                        ' day. The first name slot holds "ELAPSED_DAYS" and the second
                        ' "@ELAPSED_DAYS", and as a SingleValue entry only the first is used by
                        ' SetDetailParameters.
                        pOrdConditionInfo.Add(.chk003ZALVANO020F020.Name, New CtlValues("ELAPSED_DAYS", "@ELAPSED_DAYS", clsDB.Enum_dbType.dbDateTime, Enum_CtlValueType.SingleValue, BeginDT.ToString("yyyy/MM/dd")))
                    End If

                End If

                If CheckPageList.Contains(.tpg007ZALVANO020F020.Name) Then
                    '患者番号
                    If .chk008ZALVANO020F020.Checked Then
                        ' Single-value entries pass String.Empty as the second name, because only
                        ' DbParm1Name is used for them.
                        pOrdConditionInfo.Add(.chk008ZALVANO020F020.Name, New CtlValues("@B_PATIENT_NO", String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, .msk009ZALVANO020F020.Text))
                    End If

                    '患者氏名
                    If .chk010ZALVANO020F020.Checked Then
                        ' The match-criterion enum is stored as its integer in text form. The SQL
                        ' compares it with 1 to 4, and SetDetailParameters picks the LIKE pattern
                        ' from it.
                        pOrdConditionInfo.Add(.chk010ZALVANO020F020.Name,
                            New CtlValues("@B_PATIENT_KNM", "@B_RDO_PATIENT_KNM", clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.PluralValue_BroadMatch, .txt011ZALVANO020F020.Text, CType(.lik012ZALVANO020F020.MatchingCriteria, Int32).ToString))
                    End If

                    '性別
                    If .chk013ZALVANO020F020.Checked Then
                        pOrdConditionInfo.Add(.chk013ZALVANO020F020.Name, New CtlValues("@B_GENDER_CD", String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, .cmb014ZALVANO020F020.Text))
                    End If

                    '初回来院日、を抽出条件情報に追加
                    If .chk016ZALVANO020F020.Checked Then
                        ' The first element of the returned array becomes the From value and the
                        ' second the To value. Either may be empty, which selects the one-sided or
                        ' IS NULL form in the SQL.
                        StringDateArray = cliCom.getFromToValue(.dte017ZALVANO020F020.Text, .dte019ZALVANO020F020.Text)
                        pOrdConditionInfo.Add(.chk016ZALVANO020F020.Name, New CtlValues("@B_FIRSTHSPVST_DTFROM", "@B_FIRSTHSPVST_DTTO", clsDB.Enum_dbType.dbDateTime, Enum_CtlValueType.PluralValue_FromTo, StringDateArray(0), StringDateArray(1)))
                    End If

                    '最終退院日、を抽出条件情報に追加
                    If .chk020ZALVANO020F020.Checked Then
                        StringDateArray = cliCom.getFromToValue(.dte021ZALVANO020F020.Text, .dte023ZALVANO020F020.Text)
                        pOrdConditionInfo.Add(.chk020ZALVANO020F020.Name, New CtlValues("@B_LASTLEFTHSP_DTFROM", "@B_LASTLEFTHSP_DTTO", clsDB.Enum_dbType.dbDateTime, Enum_CtlValueType.PluralValue_FromTo, StringDateArray(0), StringDateArray(1)))
                    End If

                    '最終来院日、を抽出条件情報に追加
                    If .chk024ZALVANO020F020.Checked Then
                        StringDateArray = cliCom.getFromToValue(.dte025ZALVANO020F020.Text, .dte027ZALVANO020F020.Text)
                        pOrdConditionInfo.Add(.chk024ZALVANO020F020.Name, New CtlValues("@B_LASTHSPVST_DTFROM", "@B_LASTHSPVST_DTTO", clsDB.Enum_dbType.dbDateTime, Enum_CtlValueType.PluralValue_FromTo, StringDateArray(0), StringDateArray(1)))
                    End If

                End If

                '④入院情報の条件点取得
                If CheckPageList.Contains(.tpg028ZALVANO020F020.Name) Then
                    '病歴番号
                    If .chk029ZALVANO020F020.Checked Then
                        ' strDBparam and strSelValue are reused by the entries of this page. Each
                        ' Add copies them into a new CtlValues, so later assignments do not change
                        ' earlier entries.
                        strDBparam = "@HSP_BYOREKI_NO"
                        strSelValue = .msk030ZALVANO020F020.Text

                        pOrdConditionInfo.Add(.chk029ZALVANO020F020.Name, New CtlValues(strDBparam, String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, strSelValue))
                    End If

                    '病棟
                    If .chk031ZALVANO020F020.Checked Then
                        strDBparam = "@HSP_WARD_CD"
                        ' Ward code taken from the combo text, not from a selected value.
                        hspSelValue = .cmb032ZALVANO020F020.Text
                        pOrdConditionInfo.Add(.chk031ZALVANO020F020.Name, New CtlValues(strDBparam, String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, hspSelValue))
                    End If

                    '診療科
                    If .chk034ZALVANO020F020.Checked Then
                        strDBparam = "@HSP_DEPT_CD"
                        hspSelValue = .cmb035ZALVANO020F020.Text
                        pOrdConditionInfo.Add(.chk034ZALVANO020F020.Name, New CtlValues(strDBparam, String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, hspSelValue))

                    End If
                    '主治医
                    If .chk037ZALVANO020F020.Checked Then
                        strDBparam = "@HSP_DOCTOR_CD"
                        hspSelValue = .cmb039ZALVANO020F020.Text
                        pOrdConditionInfo.Add(.chk037ZALVANO020F020.Name, New CtlValues(strDBparam, String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, hspSelValue))

                    End If
                    '退院日
                    If .chk041ZALVANO020F020.Checked Then
                        StringDateArray = cliCom.getFromToValue(.dte042ZALVANO020F020.Text, .dte044ZALVANO020F020.Text)
                        ' Admission discharge date pair, with parameters prefixed HSP_ so they
                        ' stay apart from the department-history END_DT pair.
                        pOrdConditionInfo.Add(.chk041ZALVANO020F020.Name, New CtlValues("@HSP_OUT_HSP_DTFROM", "@HSP_OUT_HSP_DTTO", clsDB.Enum_dbType.dbDateTime, Enum_CtlValueType.PluralValue_FromTo, StringDateArray(0), StringDateArray(1)))


                    End If
                End If


                '⑤科歴情報の場合

                If CheckPageList.Contains(.tpg045ZALVANO020F020.Name) Then
                    If .chk046ZALVANO020F020.Checked Then
                        strDBparam = "@CH_BYOREKI_NO"
                        strSelValue = .msk047ZALVANO020F020.Text

                        ' History number on the department-history page. It uses the CH_ prefix so
                        ' it does not clash with @HSP_BYOREKI_NO when both pages are ticked.
                        pOrdConditionInfo.Add(.chk046ZALVANO020F020.Name, New CtlValues(strDBparam, String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, strSelValue))
                    End If

                    '病棟
                    If .chk048ZALVANO020F020.Checked Then
                        strDBparam = "@CH_WARD_CD"
                        strSelValue = .cmb049ZALVANO020F020.Text
                        ' Ward code for the department-history record.
                        pOrdConditionInfo.Add(.chk048ZALVANO020F020.Name, New CtlValues(strDBparam, String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, strSelValue))

                    End If
                    '診療科
                    If .chk051ZALVANO020F020.Checked Then
                        strDBparam = "@CH_DEPT_CD"
                        strSelValue = .cmb052ZALVANO020F020.Text
                        pOrdConditionInfo.Add(.chk051ZALVANO020F020.Name, New CtlValues(strDBparam, String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, strSelValue))

                    End If
                    '主治医
                    If .chk054ZALVANO020F020.Checked Then
                        strDBparam = "@CH_DOCTOR_CD"
                        strSelValue = .cmb056ZALVANO020F020.Text
                        pOrdConditionInfo.Add(.chk054ZALVANO020F020.Name, New CtlValues(strDBparam, String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, strSelValue))

                    End If
                    '終了日、
                    If .chk058ZALVANO020F020.Checked Then
                        StringDateArray = cliCom.getFromToValue(.dte059ZALVANO020F020.Text, .dte061ZALVANO020F020.Text)
                        ' End-date pair on the department-history record. The CH_ prefix keeps it
                        ' apart from the admission date parameters.
                        pOrdConditionInfo.Add(.chk058ZALVANO020F020.Name, New CtlValues("@CH_END_DTFROM", "@CH_END_DTTO", clsDB.Enum_dbType.dbDateTime, Enum_CtlValueType.PluralValue_FromTo, StringDateArray(0), StringDateArray(1)))
                    End If

                End If

                '⑥特殊処理の場合
                If CheckPageList.Contains(.tpg062ZALVANO020F020.Name) Then
                    ' The special tab has no checkbox. Its year count is always stored while the
                    ' tab is in the read list, and empty text is written back as "1".
                    If String.IsNullOrEmpty(.nud064ZALVANO020F020.Text) Then
                        .nud064ZALVANO020F020.Text = "1"
                    End If

                    ' Counts back whole years from now. With 3 entered, the bound is three years
                    ' before the current date, and admissions discharged on or before that date
                    ' satisfy the join.
                    BeginDT = CType(DateAdd(DateInterval.Year, CType(.nud064ZALVANO020F020.Text, Integer) * (-1), Now), Date)
                    pOrdConditionInfo.Add(.nud064ZALVANO020F020.Name, New CtlValues("@MAX_LEFTHSP_DT", String.Empty, clsDB.Enum_dbType.dbDateTime, Enum_CtlValueType.SingleValue, BeginDT.ToString("yyyy/MM/dd")))
                End If

                '⑦貸出情報
                If CheckPageList.Contains(.tpg066ZALVANO020F020.Name) Then
                    If .chk067ZALVANO020F020.Checked Then
                        ' Lend item code from the combo text, stored as a single value.
                        pOrdConditionInfo.Add(.chk067ZALVANO020F020.Name, New CtlValues("@L_LENDITEM_CD", String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, .cmb068ZALVANO020F020.Text))
                    End If

                    '伝票番号
                    If .chk070ZALVANO020F020.Checked Then
                        pOrdConditionInfo.Add(.chk070ZALVANO020F020.Name, New CtlValues("@L_SLIP_CD", String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, .msk071ZALVANO020F020.Text))
                    End If

                    '貸出日
                    If .chk072ZALVANO020F020.Checked Then
                        StringDateArray = cliCom.getFromToValue(.dte073ZALVANO020F020.Text, .dte075ZALVANO020F020.Text)
                        pOrdConditionInfo.Add(.chk072ZALVANO020F020.Name, New CtlValues("@L_ISSUE_DTFROM", "@L_ISSUE_DTTO", clsDB.Enum_dbType.dbDateTime, Enum_CtlValueType.PluralValue_FromTo, StringDateArray(0), StringDateArray(1)))
                    End If

                    '借用者部門
                    If .chk076ZALVANO020F020.Checked Then
                        '否定指定
                        If .cmb079ZALVANO020F020.SelectedValue Is Nothing OrElse .cmb079ZALVANO020F020.SelectedValue = "0" Then
                            ' No selection, or the value "0", gives flag "0", meaning plain
                            ' equality or IS NULL. Any other selected value gives "1", meaning
                            ' negation.
                            strSelValue = "0"
                        Else
                            strSelValue = "1"
                        End If
                        'クエリーパラメータに渡す項目
                        pOrdConditionInfo.Add(.chk076ZALVANO020F020.Name, New CtlValues("@L_BORROWER_DIV", String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.PluralValue_NotMatch, .cmb077ZALVANO020F020.Text, strSelValue))
                    End If

                    '貸出目的
                    If .chk080ZALVANO020F020.Checked Then
                        '否定指定
                        If .cmb083ZALVANO020F020.SelectedValue Is Nothing OrElse .cmb083ZALVANO020F020.SelectedValue = "0" Then
                            strSelValue = "0"
                        Else
                            strSelValue = "1"
                        End If
                        ' Lending purpose entry with the same negation flag scheme; the flag is
                        ' only read by the SQL builder.
                        pOrdConditionInfo.Add(.chk080ZALVANO020F020.Name, New CtlValues("@L_LENDAIM_CD", String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.PluralValue_NotMatch, .cmb081ZALVANO020F020.Text, strSelValue))
                    End If

                    '貸出場所
                    If .chk084ZALVANO020F020.Checked Then
                        '否定指定
                        If .cmb087ZALVANO020F020.SelectedValue Is Nothing OrElse .cmb087ZALVANO020F020.SelectedValue = "0" Then
                            strSelValue = "0"
                        Else
                            strSelValue = "1"
                        End If
                        ' Lending location entry with the same negation flag scheme.
                        pOrdConditionInfo.Add(.chk084ZALVANO020F020.Name, New CtlValues("@L_LCT_CD", String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.PluralValue_NotMatch, .cmb085ZALVANO020F020.Text, strSelValue))
                    End If

                    '貸出期間(過去分も)
                    If .chk088ZALVANO020F020.Checked Then
                        StringDateArray = cliCom.getFromToValue(.dte089ZALVANO020F020.Text, .dte091ZALVANO020F020.Text)
                        ' Expected-return date pair, which the SQL builder places in the lending
                        ' fragment.
                        pOrdConditionInfo.Add(.chk088ZALVANO020F020.Name, New CtlValues("@L_EXPECTBACK_DTFROM", "@L_EXPECTBACK_DTTO", clsDB.Enum_dbType.dbDateTime, Enum_CtlValueType.PluralValue_FromTo, StringDateArray(0), StringDateArray(1)))
                    End If

                    '借受者コード
                    If .chk092ZALVANO020F020.Checked Then
                        ' Borrower code taken from the combo text.
                        hspSelValue = .cmb094ZALVANO020F020.Text
                        pOrdConditionInfo.Add(.chk092ZALVANO020F020.Name, New CtlValues("@L_BORROWER_CD", String.Empty, clsDB.Enum_dbType.dbNVarChar, Enum_CtlValueType.SingleValue, hspSelValue))
                    End If
                End If
            End With


        Catch ex As Exception
            ' Rethrows any failure. Entries already added before the failure stay in
            ' pOrdConditionInfo until the next call replaces the store.
            Throw
        End Try

    End Sub

End Class
