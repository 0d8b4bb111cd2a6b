' Turns the values typed into a search screen's controls into SQL WHERE fragments and readable
' condition text. Each public Search_* entry takes the screen (MSR000C010), an input descriptor
' (clsMSRSearchInp) and an accumulator (clsMSRSearchOut). The descriptor names the linked
' controls, the column text, an optional wrapping SQL template and a table code. The entry adds
' database-parameter entries, control-value snapshots and a condition record to the accumulator,
' then returns it. Most entries forward to a private worker with an ENUM_SEARCH_LIMIT variant, and
' the shared helpers find controls by name, read values and display text, test emptiness, expand
' column lists and inline quoted literals.
Imports TELREMEX
Imports System.Globalization

''' <summary>
''' Holds no instance fields; every result travels through the clsMSRSearchOut argument, so one
''' instance can serve any number of calls in any order.
''' </summary>
Public Class clsMSRSearch
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

    '****************************** Enum Start ******************************
    'フィールド名区切り
    Public Const CST_SEPARATOR As String = "/SEPARATOR/"  'フィールド名区切り文字
    'フォーマット
    Private Const CST_WHERE_EQUAL As String = "{0} = {1}" 'WHERE文
    Private Const CST_WHERE_NOT_EQUAL As String = "NOT {0} = {1}" 'WHERE文
    Private Const CST_WHERE_LIKE As String = "{0} LIKE {1}" 'WHERE文
    Private Const CST_WHERE_NOT As String = "NOT ({0})" 'WHERE文
    Private Const CST_WHERE_BETWEEN As String = "{0} BETWEEN {1} AND {2}" 'WHERE文
    ''' <summary>
    ''' Half-open date range: callers add one day to the upper bound before it is bound, so an end
    ''' date D becomes "&lt; D+1" and rows with any time on D still match.
    ''' </summary>
    Private Const CST_WHERE_BETWEEN_DATE As String = "{0} >= {1} AND {0} < {2}" 'WHERE文
    Private Const CST_WHERE_G_EQUAL As String = "{0} >= {1}" 'WHERE文
    Private Const CST_WHERE_L_EQUAL As String = "{0} <= {1}" 'WHERE文
    Private Const CST_WHERE_LESSSR As String = "{0} < {1}" 'WHERE文
    ''' <summary>
    ''' Two-column "greater or equal" for values split into a major and a minor part. From 3 and 6
    ''' gives "( Y &gt; 3 OR ( Y = 3 AND M &gt;= 6 ))", so 4/0 and 3/6 match and 3/5 does not.
    ''' </summary>
    Private Const CST_WHERE_G_EQUAL_2 As String = "( {0} > {2} OR ( {0} = {2} AND {1} >= {3} ))" 'WHERE文
    ''' <summary>
    ''' Mirror of the previous template for the upper bound. To 5 and 2 matches 5/2 and 4/11 but not
    ''' 5/3.
    ''' </summary>
    Private Const CST_WHERE_L_EQUAL_2 As String = "( {0} < {2} OR ( {0} = {2} AND {1} <= {3} ))" 'WHERE文
    ''' <summary>
    ''' {0} receives ItemName, which for this template is expected to hold a subquery.
    ''' </summary>
    Private Const CST_WHERE_EXISTS As String = "EXISTS ({0})"
    Private Const CST_WHERE_NOT_EXISTS As String = "NOT EXISTS ({0})"
    ''' <summary>
    ''' {0} receives ItemName, used as a count expression; the positive form requires at least one
    ''' row.
    ''' </summary>
    Private Const CST_WHERE_COUNT As String = "{0} > 0"
    Private Const CST_WHERE_NOT_COUNT As String = "{0} = 0"
    Private Const CST_WHERE_NULL As String = "{0} IS NULL"
    Private Const CST_WHERE_NOT_NULL As String = "{0} IS NOT NULL"
    Private Const CST_WHERE_IN As String = "{0} IN ({1})"
    ''' <summary>
    ''' Display text for a closed range, built from the two bounds' display text, e.g. "10 ～ 20".
    ''' </summary>
    Private Const CST_CNT_BETWEEN As String = "{0} ～ {1}"
    Private Const CST_CNT_G_EQUAL As String = "{0} ～"
    Private Const CST_CNT_L_EQUAL As String = "～ {0}"
    Private Const CST_CNT_COMBO As String = "{0}:{1}"
    ''' <summary>
    ''' Appended or prepended to the value (not to the SQL) to make prefix, suffix or contains
    ''' matches.
    ''' </summary>
    Private Const CST_WILDCARD As String = "%" 'ワイルドカード
    ''' <summary>
    ''' getSqlWhere joins per-column parts with AND when no parameter names are given (NULL tests)
    ''' and with OR otherwise.
    ''' </summary>
    Private Const CST_SQL_AND As String = " AND "
    Private Const CST_SQL_OR As String = " OR "
    ''' <summary>
    ''' Wraps the joined multi-column expression so that a later NOT(...) or an outer template
    ''' applies to the whole group.
    ''' </summary>
    Private Const CST_PARENTHESES = "( {0} )"
    'ログ用
    Private Const CST_LOG_PRODUCT As String = "診療情報管理"
    ''' <summary>
    ''' Passed with the function name to every clsSysMst.logEx debug call in this class.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "検索処理(clsMSRSearch)" 'クラス名

    'SQL条件項目
    Public Enum ENUM_SQL_CTYPE As Byte
        ''' <summary>
        ''' Role of each control linked in clsMSRSearchInp, used as the key for getLinkControl.
        ''' cNORMAL holds the searched value, cFROM/cTO hold range bounds, and cFROM2/cTO2 hold the
        ''' minor parts used by Search_Range2. cLIKE holds the match type, cITEM holds a selector
        ''' whose value fills {0} in ItemName, and cNOT holds a negation flag.
        ''' </summary>
        cNORMAL = 0
        cFROM = 1
        cTO = 2
        cFROM2 = 3
        cTO2 = 4
        cLIKE = 5
        cITEM = 10
        cNOT = 11
    End Enum

    '範囲検索２種別
    Public Enum ENUM_RANGE2_TYPE As Byte
        ''' <summary>
        ''' Chooses the unit labels and the defaults for blank minor parts in Search_Range2; any
        ''' other value gives bare numbers and no defaults.
        ''' </summary>
        AGE = 0
        WEEK = 1
    End Enum

    '検索制限
    Public Enum ENUM_SEARCH_LIMIT As Byte
        ''' <summary>
        ''' Variant passed to the private workers; it decides whether empty or particular values
        ''' produce a condition, no condition, or a different table code. The 0-based order matters
        ''' only as the enum's underlying byte.
        ''' </summary>
        ENUM_NORMAL = 0         '標準
        ENUM_NOT_NULL           'Notnull
        ENUM_NULL               'Null
        ENUM_PATIENT_NM         '患者氏名
        ENUM_DEATH_DIV          '死亡区分
        ENUM_DEATH_DIV_SP       '死亡区分
        ENUM_ITEM_SELECT        '項目選択
        ENUM_NO_ITEM_SELECT     '項目非選択
        ENUM_COUNT              'Count条件
        ENUM_EXISTS             'Exists条件
        ENUM_INSPECT            '検診
        'ADD START 2021/02/01
        ENUM_NULL_TO_ALL        'NullをAllに見なす
        'ADD E N D 2021/02/01
    End Enum
#Region "DISPOSABLE インターフェース実装"

    Public Sub Dispose(ByVal disposing As Boolean)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    '------------------------------------------- 条件登録 -------------------------------------------
    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]条件登録
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_INS_CND As String = "Ins_Cnd"
    ''' <summary>
    ''' Records the check-box control and the current value of the cNORMAL control in cliRet without
    ''' adding any SQL or condition. The cNORMAL control must exist on the screen, because its Name
    ''' is read directly.
    ''' </summary>
    Public Function Ins_Cnd(ByVal ctl As MSR000C010,
                            ByVal cliInp As clsMSRSearchInp,
                            ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, CST_FNC_INS_CND, CST_LOG_PRODUCT, CST_LOG_CLASS, "条件登録 START")
        Dim cliLinkCtl As clsMSRSearchInp.clsLinkControls = Nothing
        Dim ctlItem As Control = Nothing
        Try
            ' -1 is the same value getValue produces for a checked BT_CheckBox, so the snapshot
            ' restores the box as checked.
            cliRet.AddControl(New clsMSRSearchOut.clsControl(cliInp.CheckBoxControl, -1))
            cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cNORMAL)
            ctlItem = findControl(ctl, cliLinkCtl.LinkControl)
            cliRet.AddControl(New clsMSRSearchOut.clsControl(ctlItem.Name, getValue(ctlItem)))

            Return cliRet

        Catch ex As Exception
            Throw
        Finally
            cliLinkCtl = Nothing
            ctlItem = Nothing
        End Try
    End Function

    '------------------------------------- 標準検索 -------------------------------------
    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]標準検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_NORMAL As String = "Search_Normal"
    Public Function Search_Normal(ByVal ctl As MSR000C010,
                                  ByVal cliInp As clsMSRSearchInp,
                                  ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' Every public wrapper below follows this pattern: it forwards to a worker with a
            ' fixed ENUM_SEARCH_LIMIT and rethrows any exception unchanged.
            Return _Search_Normal(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_NORMAL)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]標準検索(NotNull)
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_NORMAL_NOT_NULL As String = "Search_Normal_NotNull"
    Public Function Search_Normal_NotNull(ByVal ctl As MSR000C010,
                                          ByVal cliInp As clsMSRSearchInp,
                                          ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' With ENUM_NOT_NULL, an empty main control adds nothing to cliRet instead of adding
            ' an IS NULL test.
            Return _Search_Normal(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_NOT_NULL)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]標準検索(Null)
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_NORMAL_NULL As String = "Search_Normal_Null"
    Public Function Search_Normal_Null(ByVal ctl As MSR000C010,
                                       ByVal cliInp As clsMSRSearchInp,
                                       ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' With ENUM_NULL, a filled main control adds nothing; only an empty one yields the IS
            ' NULL condition.
            Return _Search_Normal(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_NULL)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]標準検索(DeathLctCd
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_NORMAL_DEATHLCT As String = "Search_Normal_DeathLct"
    Public Function Search_Normal_DeathLct(ByVal ctl As MSR000C010,
                                           ByVal cliInp As clsMSRSearchInp,
                                           ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' Takes a separate worker that needs no limit; it only adds SQL when the control holds
            ' the death-location code.
            Return _Search_Normal_DeathLct(ctl, cliInp, cliRet)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]標準検索(項目選択)
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_NORMAL_ITEM As String = "Search_Normal_Item"
    Public Function Search_Normal_Item(ByVal ctl As MSR000C010,
                                       ByVal cliInp As clsMSRSearchInp,
                                       ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' With ENUM_ITEM_SELECT, the column name is formatted from the main combo's Comment
            ' rather than from a cITEM selector.
            Return _Search_Normal(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_ITEM_SELECT)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]標準検索(項目非選択)
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_NORMAL_NO_ITEM As String = "Search_Normal_NoItem"
    Public Function Search_Normal_NoItem(ByVal ctl As MSR000C010,
                                         ByVal cliInp As clsMSRSearchInp,
                                         ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' Same SQL as the plain search, but the cITEM selector's value is left out of the
            ' control snapshot.
            Return _Search_Normal(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_NO_ITEM_SELECT)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]標準検索(検診)
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_NORMAL_INSPECT As String = "Search_Normal_Inspect"
    Public Function Search_Normal_Inspect(ByVal ctl As MSR000C010,
                                          ByVal cliInp As clsMSRSearchInp,
                                          ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' With ENUM_INSPECT, the value "9" clears the SQL and switches the table code to
            ' cDEATH_SENMOR_INF.
            Return _Search_Normal(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_INSPECT)
        Catch ex As Exception
            Throw
        End Try
    End Function

    'ADD START 2021/02/01
    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]標準検索(NULLTOALL)
    '* 返り値 ：clsMSRSearchOut 検索payload
    '* 機能説明  ：標準検索で事項目にNULL を入れ(すべてを対象)
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_NORMAL_NULL_ALL As String = "Search_Normal_Null_All"
    Public Function Search_Normal_Null_All(ByVal ctl As MSR000C010,
                                           ByVal cliInp As clsMSRSearchInp,
                                           ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' With ENUM_NULL_TO_ALL, an empty control yields IS NOT NULL, so every row with any
            ' value matches instead of rows with none.
            Return _Search_Normal(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_NULL_TO_ALL)
        Catch ex As Exception
            Throw
        End Try
    End Function
    'ADD E N D 2021/02/01
    '*-----------------------------------------------------------------------
    '* 機能   ：【サブルーチン】標準検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    'ADD START 2021/02/01
    Private Function _Search_Normal(ByVal ctl As MSR000C010,
                                    ByVal cliInp As clsMSRSearchInp,
                                    ByVal cliRet As clsMSRSearchOut,
                                    ByVal limit As ENUM_SEARCH_LIMIT) As clsMSRSearchOut
        ' Shared worker for all normal-search variants. It resolves an optional cITEM selector
        ' that fills the column name, an optional cNOT control, and the required cNORMAL control.
        ' It then builds either a comparison (filled) or a NULL test (empty), adjusted by limit.
        ' Finally it appends the parameter entry, control snapshots and one condition record to
        ' cliRet.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, CST_FNC_NORMAL, CST_LOG_PRODUCT, CST_LOG_CLASS, "標準検索 START")
        Dim cliLinkCtl As clsMSRSearchInp.clsLinkControls = Nothing
        Dim ctlItem As Control = Nothing
        Dim ctlChk As Control = Nothing
        Dim ctlType As Control = Nothing
        Dim itemNmAdd As String = Nothing
        Dim dispNmAdd As String = Nothing
        Dim sql As String = Nothing
        Dim selVal As String = Nothing
        Dim mode As String = Nothing
        Try
            ' 検索条件
            cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cITEM)
            ' A selector value fills {0} in ItemName: ItemName "COL_{0}" with selector value "3"
            ' gives column "COL_3". An empty selector abandons the whole condition and returns
            ' cliRet untouched.
            If Not cliLinkCtl Is Nothing Then
                ctlItem = findControl(ctl, cliLinkCtl.LinkControl)
                If chkCtlEmpty(ctlItem) Then
                    Return cliRet
                End If
                itemNmAdd = String.Format(cliInp.ItemName, getValue(ctlItem))
                If Not cliInp.DispName Is Nothing Then
                    ' The leading space keeps DispName apart from the selector text that is
                    ' prefixed on the next step.
                    dispNmAdd = Space(1) & cliInp.DispName
                End If
                ' The display name becomes the selector's display text followed by DispName, e.g.
                ' "X" and " Name" give "X Name".
                dispNmAdd = getCndText(ctlItem) & dispNmAdd
            Else
                itemNmAdd = cliInp.ItemName
                dispNmAdd = cliInp.DispName
            End If

            ' 完全一致チェック
            cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cNOT)
            ' The negation control is optional. When it is absent, ctlType stays Nothing and
            ' getValue returns Nothing, which the later Select Case treats as the non-negated
            ' form.
            If Not cliLinkCtl Is Nothing Then
                ctlType = findControl(ctl, cliLinkCtl.LinkControl)
            Else
                ctlType = Nothing
            End If

            ' Where条件作成
            cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cNORMAL)
            ' The cNORMAL control must exist, because its Name and value are read unconditionally
            ' further down.
            ctlChk = findControl(ctl, cliLinkCtl.LinkControl)

            ' Overrides any selector result: the column comes from the combo's Comment and the
            ' display name from DispName alone. The cast requires the main control to be a
            ' BT_MultiComboBox.
            If limit = ENUM_SEARCH_LIMIT.ENUM_ITEM_SELECT Then
                itemNmAdd = String.Format(cliInp.ItemName, CType(ctlChk, BT_MultiComboBox).Comment)
                dispNmAdd = cliInp.DispName
            End If

            ' The table code can still be replaced by the ENUM_INSPECT branch below; the replaced
            ' value goes into both the parameter entry and the condition.
            mode = cliInp.TableCd
            If Not chkCtlEmpty(ctlChk) Then
                If limit = ENUM_SEARCH_LIMIT.ENUM_NULL Then
                    Return cliRet
                End If
                ' Comparing the returned string with Nothing also matches an empty string. "0" and
                ' "1" match the numeric cases after conversion, choosing "=" or "NOT ... =".
                Select Case getValue(ctlType)
                    Case Nothing
                        sql = CST_WHERE_EQUAL
                    Case 0
                        sql = CST_WHERE_EQUAL
                    Case 1
                        sql = CST_WHERE_NOT_EQUAL
                End Select

                ' The parameter name fills {1}, so the text stays parameterised until the literal
                ' is substituted below.
                sql = getSqlWhere(sql, itemNmAdd, cliLinkCtl.getParamNm)
                If Not cliInp.Sql Is Nothing Then
                    ' cliInp.Sql is a template whose {0} receives the whole condition, e.g. a
                    ' subquery wrapper around the column test.
                    sql = String.Format(cliInp.Sql, sql)
                End If

                selVal = getValue(ctlChk)

                ' Limit-specific adjustments happen after the SQL is built, so each branch can
                ' discard or replace it.
                Select Case limit
                    Case ENUM_SEARCH_LIMIT.ENUM_INSPECT
                        If selVal = "9" Then
                            sql = String.Empty
                            mode = clsMSRCOMMON.Enum_Tbl_CD.cDEATH_SENMOR_INF
                        End If
                    Case ENUM_SEARCH_LIMIT.ENUM_DEATH_DIV
                        ' ENUM_DEATH_DIV drops the condition when the value equals the
                        ' death-location code. ENUM_DEATH_DIV_SP does the opposite and uses
                        ' ItemName itself as the SQL text.
                        If selVal = clsMSRCOMMON.getDeathLctCd Then
                            Return cliRet
                        End If
                    Case ENUM_SEARCH_LIMIT.ENUM_DEATH_DIV_SP
                        If selVal <> clsMSRCOMMON.getDeathLctCd Then
                            Return cliRet
                        End If
                        sql = itemNmAdd

                End Select

                ' The parameter entry must receive the parameterised SQL before the next step
                ' replaces the placeholder. From then on, sql holds literals and is used only for
                ' the condition record.
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(mode, sql, cliLinkCtl.getParamNm, cliLinkCtl.DbType, selVal))
                If Not sql Is Nothing Then
                    sql = sql.Replace(cliLinkCtl.getParamNm, getSqlSanitizing(cliLinkCtl.DbType, selVal))
                End If
            Else
                ' Empty main control: the SQL is a NULL test with no parameter, unless the limit
                ' skips the condition altogether.
                Select Case limit
                    Case ENUM_SEARCH_LIMIT.ENUM_NOT_NULL
                        Return cliRet
                    Case ENUM_SEARCH_LIMIT.ENUM_DEATH_DIV_SP
                        Return cliRet
                    Case ENUM_SEARCH_LIMIT.ENUM_NULL_TO_ALL
                        sql = CST_WHERE_NOT_NULL
                    Case Else
                        ' Same negation rule as the filled branch: nothing, empty or "0" gives IS
                        ' NULL, and "1" gives IS NOT NULL.
                        Select Case getValue(ctlType)
                            Case Nothing
                                sql = CST_WHERE_NULL
                            Case 0
                                sql = CST_WHERE_NULL
                            Case 1
                                sql = CST_WHERE_NOT_NULL
                        End Select

                End Select

                ' Passing Nothing as the ParamArray makes getSqlWhere join the columns with AND.
                ' "A/SEPARATOR/B" gives "( A IS NULL AND B IS NULL )".
                sql = getSqlWhere(sql, itemNmAdd, Nothing)
                If Not cliInp.Sql Is Nothing Then
                    sql = String.Format(cliInp.Sql, sql)
                End If

                ' Uses cliInp.TableCd directly, since mode only changes in the filled branch.
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql))
            End If

            With (cliRet)
                ' -1 marks the enabling check box as checked in the snapshot.
                If Not cliInp.CheckBoxControl Is Nothing Then
                    .AddControl(New clsMSRSearchOut.clsControl(cliInp.CheckBoxControl, -1))
                End If

                ' ENUM_NO_ITEM_SELECT leaves the selector's value out of the snapshot even when a
                ' selector was used for the column name.
                If Not ctlItem Is Nothing AndAlso Not limit.Equals(ENUM_SEARCH_LIMIT.ENUM_NO_ITEM_SELECT) Then
                    .AddControl(New clsMSRSearchOut.clsControl(ctlItem.Name, getValue(ctlItem)))
                End If

                ' In the empty branch selVal is still Nothing, so the snapshot records Nothing for
                ' the main control.
                .AddControl(New clsMSRSearchOut.clsControl(ctlChk.Name, selVal))

                If Not ctlType Is Nothing Then
                    .AddControl(New clsMSRSearchOut.clsControl(ctlType.Name, getValue(ctlType)))
                End If

                ' The condition carries the table code, the literal SQL, the owning tab's caption,
                ' and the display name. It also carries the value text, with "未入力" when empty, and
                ' the negation control's text.
                .AddCondition(New clsMSRSearchOut.clsCondition(mode, sql, getTabPageNm(ctlChk), dispNmAdd, getCndText(ctlChk, True), getCndText(ctlType)))
            End With

            Return cliRet

        Catch ex As Exception
            Throw
        Finally
            cliLinkCtl = Nothing
            ctlItem = Nothing
            ctlChk = Nothing
            ctlType = Nothing
            itemNmAdd = Nothing
            dispNmAdd = Nothing
            sql = Nothing
            selVal = Nothing
            mode = Nothing
        End Try
    End Function
    'ADD END 2021/02/01
    '*-----------------------------------------------------------------------
    '* 機能   ：【サブルーチン】標準検索(DeathLctCd)
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Private Function _Search_Normal_DeathLct(ByVal ctl As MSR000C010,
                                             ByVal cliInp As clsMSRSearchInp,
                                             ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        ' Adds the bare ItemName as SQL text, with no parameter, only when the control holds the
        ' death-location code. Every other case, including an empty control, returns cliRet
        ' unchanged, and no control snapshot or condition is recorded.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "_Search_Normal_DeathLct", CST_LOG_PRODUCT, CST_LOG_CLASS, "標準検索(死亡場所コード) START")
        Dim cliLinkCtl As clsMSRSearchInp.clsLinkControls = Nothing
        Dim ctlItem As Control = Nothing
        Dim itemNmAdd As String = Nothing
        Dim mode As String = Nothing
        Try
            ' Where条件作成
            itemNmAdd = cliInp.ItemName
            cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cNORMAL)
            ctlItem = findControl(ctl, cliLinkCtl.LinkControl)
            mode = cliInp.TableCd
            If Not chkCtlEmpty(ctlItem) Then
                If getValue(ctlItem) = clsMSRCOMMON.getDeathLctCd Then
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(mode, itemNmAdd))
                Else
                    Return cliRet
                End If
            Else
                Return cliRet
            End If
            Return cliRet

        Catch ex As Exception
            Throw
        Finally
            cliLinkCtl = Nothing
            ctlItem = Nothing
            itemNmAdd = Nothing
            mode = Nothing
        End Try
    End Function

    '------------------------------------- 範囲検索 -------------------------------------
    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]範囲検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_RANGE As String = "Search_Range"
    Public Function Search_Range(ByVal ctl As MSR000C010,
                                 ByVal cliInp As clsMSRSearchInp,
                                 ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            Return _Search_Range(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_NORMAL)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]範囲検索(NotNull)
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_RANGE_NOT_NULL As String = "Search_Range_Not_Null"
    Public Function Search_Range_Not_Null(ByVal ctl As MSR000C010,
                                          ByVal cliInp As clsMSRSearchInp,
                                          ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' With ENUM_NOT_NULL, leaving both bounds empty adds nothing instead of an IS NULL
            ' test.
            Return _Search_Range(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_NOT_NULL)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：【サブルーチン】範囲検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Private Function _Search_Range(ByVal ctl As MSR000C010,
                                   ByVal cliInp As clsMSRSearchInp,
                                   ByVal cliRet As clsMSRSearchOut,
                                   ByVal limit As ENUM_SEARCH_LIMIT) As clsMSRSearchOut
        ' Range worker. It resolves an optional cITEM selector for the column name, then the cFROM
        ' and cTO controls. It then takes one of four branches: both bounds, lower only, upper
        ' only, or neither. Each branch adds parameter entries and literal SQL, and the snapshot
        ' and condition follow.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, CST_FNC_RANGE, CST_LOG_PRODUCT, CST_LOG_CLASS, "範囲検索 START")
        Dim cliLinkCtl(1) As clsMSRSearchInp.clsLinkControls
        Dim ctlItem As Control = Nothing
        Dim ctlChk(1) As Control
        Dim itemNmAdd As String = Nothing
        Dim dispNmAdd As String = Nothing
        Dim sql As String = Nothing
        Dim cndTxt As String = Nothing
        Try
            ' 検索条件
            cliLinkCtl(0) = cliInp.getLinkControl(ENUM_SQL_CTYPE.cITEM)
            ' As in the normal search, an empty selector abandons the condition, and its value
            ' fills {0} in ItemName.
            If Not cliLinkCtl(0) Is Nothing Then
                ctlItem = findControl(ctl, cliLinkCtl(0).LinkControl)
                If chkCtlEmpty(ctlItem) Then
                    Return cliRet
                End If
                itemNmAdd = String.Format(cliInp.ItemName, getValue(ctlItem))
                dispNmAdd = getCndText(ctlItem)
            Else
                itemNmAdd = cliInp.ItemName
                dispNmAdd = cliInp.DispName
            End If

            ' Where条件作成
            cliLinkCtl(0) = cliInp.getLinkControl(ENUM_SQL_CTYPE.cFROM)
            cliLinkCtl(1) = cliInp.getLinkControl(ENUM_SQL_CTYPE.cTO)
            ' Both bound controls must exist, since their Name and value are read in the snapshot.
            ctlChk(0) = findControl(ctl, cliLinkCtl(0).LinkControl)
            ctlChk(1) = findControl(ctl, cliLinkCtl(1).LinkControl)

            If Not chkCtlEmpty(ctlChk(0)) Then
                If Not chkCtlEmpty(ctlChk(1)) Then
                    Dim cmn As New BRIVIVEL.clsCom

                    Try
                        ' Date columns use the half-open template, so the upper value is moved
                        ' forward one day further down.
                        Select Case cliLinkCtl(0).DbType
                            Case TELREMEX.clsDB.Enum_dbType.dbDateTime
                                sql = CST_WHERE_BETWEEN_DATE
                            Case Else
                                sql = CST_WHERE_BETWEEN
                        End Select
                        ' Two parameter names go in, filling {1} and {2} of the BETWEEN template.
                        sql = getSqlWhere(sql, itemNmAdd, cliLinkCtl(0).getParamNm, cliLinkCtl(1).getParamNm)
                        If Not cliInp.Sql Is Nothing Then
                            sql = String.Format(cliInp.Sql, sql)
                        End If
                        Dim strVal() As String
                        Select Case cliLinkCtl(0).DbType
                            Case TELREMEX.clsDB.Enum_dbType.dbInt, TELREMEX.clsDB.Enum_dbType.dbInt
                                ' Integer bounds entered in reverse are swapped: from 50 to 20
                                ' becomes 20 to 50, so BETWEEN still matches.
                                strVal = {getValue(ctlChk(0)), getValue(ctlChk(1))}
                                If CDbl(strVal(0)) > CDbl(strVal(1)) Then
                                    strVal = {getValue(ctlChk(1)), getValue(ctlChk(0))}
                                End If
                            Case Else
                                ' Non-integer bounds take the pair returned by cmn.getFromToValue
                                ' as from and to.
                                strVal = cmn.getFromToValue(getValue(ctlChk(0)), getValue(ctlChk(1)))
                                If cliLinkCtl(0).DbType = TELREMEX.clsDB.Enum_dbType.dbDateTime AndAlso IsDate(strVal(1)) Then
                                    ' Upper date D becomes D+1 for the "<" test. The IsDate guard
                                    ' leaves non-date text as it is.
                                    strVal(1) = DateAdd(DateInterval.Day, 1, CDate(strVal(1)))
                                End If
                        End Select
                        ' Only the first parameter entry carries the SQL text; the second passes
                        ' Nothing, so the SQL is stored once while both values are bound.
                        cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql, cliLinkCtl(0).getParamNm, cliLinkCtl(0).DbType, strVal(0)))
                        cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, Nothing, cliLinkCtl(1).getParamNm, cliLinkCtl(1).DbType, strVal(1)))
                        ' Literal substitution only affects the condition's readable text; the
                        ' parameter entries were already captured.
                        sql = sql.Replace(cliLinkCtl(0).getParamNm, getSqlSanitizing(cliLinkCtl(0).DbType, strVal(0)))
                        sql = sql.Replace(cliLinkCtl(1).getParamNm, getSqlSanitizing(cliLinkCtl(1).DbType, strVal(1)))
                        ' Display uses each control's display text, not the raw value, e.g. "10 ～
                        ' 20".
                        cndTxt = String.Format(CST_CNT_BETWEEN, getCndText(ctlChk(0)), getCndText(ctlChk(1)))
                    Catch ex As Exception
                        Throw
                    Finally
                        cmn = Nothing
                    End Try
                Else
                    With (cliLinkCtl(0))
                        ' Lower bound only: an inclusive ">=" needs no date adjustment.
                        sql = CST_WHERE_G_EQUAL
                        sql = getSqlWhere(sql, itemNmAdd, .getParamNm)

                        If Not cliInp.Sql Is Nothing Then
                            sql = String.Format(cliInp.Sql, sql)
                        End If

                        ' cndTxt first holds the raw value for binding and is then overwritten
                        ' with the display text.
                        cndTxt = getValue(ctlChk(0))
                        cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql, .getParamNm, .DbType, cndTxt))
                        sql = sql.Replace(.getParamNm, getSqlSanitizing(.DbType, cndTxt))
                        cndTxt = String.Format(CST_CNT_G_EQUAL, getCndText(ctlChk(0)))
                    End With
                End If
            Else
                If Not chkCtlEmpty(ctlChk(1)) Then
                    With cliLinkCtl(1)
                        Select Case .DbType
                            Case TELREMEX.clsDB.Enum_dbType.dbDateTime
                                ' Upper bound only: dates use "<" with the value moved one day
                                ' forward, and other types use "<=".
                                sql = CST_WHERE_LESSSR
                            Case Else
                                sql = CST_WHERE_L_EQUAL
                        End Select
                        sql = getSqlWhere(sql, itemNmAdd, .getParamNm)
                        If Not cliInp.Sql Is Nothing Then
                            sql = String.Format(cliInp.Sql, sql)
                        End If
                        cndTxt = getValue(ctlChk(1))
                        If .DbType = TELREMEX.clsDB.Enum_dbType.dbDateTime AndAlso IsDate(cndTxt) Then
                            cndTxt = DateAdd(DateInterval.Day, 1, CDate(cndTxt))
                        End If

                        cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql, .getParamNm, .DbType, cndTxt))
                        sql = sql.Replace(.getParamNm, getSqlSanitizing(.DbType, cndTxt))
                        cndTxt = String.Format(CST_CNT_L_EQUAL, getCndText(ctlChk(1)))
                    End With
                Else
                    ' Neither bound: with ENUM_NOT_NULL nothing is added; otherwise the column (or
                    ' each column) is tested for NULL.
                    If limit = ENUM_SEARCH_LIMIT.ENUM_NOT_NULL Then
                        Return cliRet
                    End If
                    sql = getSqlWhere(CST_WHERE_NULL, itemNmAdd)
                    If Not cliInp.Sql Is Nothing Then
                        sql = String.Format(cliInp.Sql, sql)
                    End If
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql))
                    ' A Nothing control with Empty True yields "未入力" as the condition text.
                    cndTxt = getCndText(Nothing, True)
                End If
            End If

            With (cliRet)
                .AddControl(New clsMSRSearchOut.clsControl(cliInp.CheckBoxControl, -1))
                If Not ctlItem Is Nothing Then
                    .AddControl(New clsMSRSearchOut.clsControl(ctlItem.Name, getValue(ctlItem)))
                End If
                .AddControl(New clsMSRSearchOut.clsControl(ctlChk(0).Name, getValue(ctlChk(0))))
                .AddControl(New clsMSRSearchOut.clsControl(ctlChk(1).Name, getValue(ctlChk(1))))
                ' The tab caption is taken from the lower-bound control; the value text is the
                ' range text built above.
                .AddCondition(New clsMSRSearchOut.clsCondition(cliInp.TableCd, sql, getTabPageNm(ctlChk(0)), dispNmAdd, cndTxt, Nothing))
            End With
            Return cliRet

        Catch ex As Exception
            Throw
        Finally
            cliLinkCtl = Nothing
            ctlItem = Nothing
            ctlChk = Nothing
            itemNmAdd = Nothing
            dispNmAdd = Nothing
            sql = Nothing
            cndTxt = Nothing
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]範囲検索２
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_RANGE2 As String = "Search_Range2"
    Public Function Search_Range2(ByVal ctl As MSR000C010,
                                  ByVal cliInp As clsMSRSearchInp,
                                  ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        ' Searches a value stored in two columns, a major and a minor part such as years and
        ' months. ItemName holds both column names separated by CST_SEPARATOR. Four controls
        ' supply from/to for each part, reversed majors are swapped together with their minors,
        ' and blank minors take per-type defaults. The SQL compares the pair lexicographically
        ' through the two-column templates.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, CST_FNC_RANGE2, CST_LOG_PRODUCT, CST_LOG_CLASS, "範囲検索２ START")
        Dim cliLinkCtl((4 - 1)) As clsMSRSearchInp.clsLinkControls
        Dim ctlChk((4 - 1)) As Control
        Dim sql As String = Nothing
        Dim cndTxt As String = Nothing
        Dim pramBack(3) As String
        Dim pramVal() As String
        Dim dispNm() As String = Nothing
        Dim diff() As String
        Dim fixVal() As String = Nothing
        Dim wantVal As Integer
        Try
            ' Defaults apply only to the minor parts: blank lower minor becomes "0", and blank
            ' upper minor becomes "12" for AGE or "31" for WEEK. The major parts are never
            ' defaulted.
            Select Case cliInp.Range2Type
                Case ENUM_RANGE2_TYPE.AGE
                    dispNm = {"{0}歳", "{0}月"}
                    fixVal = {Nothing, Nothing, "0", "12"}
                Case ENUM_RANGE2_TYPE.WEEK
                    dispNm = {"{0}週", "{0}日"}
                    fixVal = {Nothing, Nothing, "0", "31"}
                Case Else
                    dispNm = {"{0}", "{0}"}
                    fixVal = {Nothing, Nothing, Nothing, Nothing}
            End Select

            cliLinkCtl(0) = cliInp.getLinkControl(ENUM_SQL_CTYPE.cFROM)
            cliLinkCtl(1) = cliInp.getLinkControl(ENUM_SQL_CTYPE.cTO)
            cliLinkCtl(2) = cliInp.getLinkControl(ENUM_SQL_CTYPE.cFROM2)
            cliLinkCtl(3) = cliInp.getLinkControl(ENUM_SQL_CTYPE.cTO2)
            ctlChk(0) = findControl(ctl, cliLinkCtl(0).LinkControl)
            ctlChk(1) = findControl(ctl, cliLinkCtl(1).LinkControl)
            ctlChk(2) = findControl(ctl, cliLinkCtl(2).LinkControl)
            ctlChk(3) = findControl(ctl, cliLinkCtl(3).LinkControl)

            ' diff(0) is the major column and diff(1) the minor column; both must be present for
            ' the templates below.
            diff = Split(cliInp.ItemName, CST_SEPARATOR, -1, CompareMethod.Text)
            pramBack(0) = getValue(ctlChk(0))
            pramBack(1) = getValue(ctlChk(1))
            ' When both majors are set and from exceeds to, the minors swap with them. From 5/2 to
            ' 3/6 becomes from 3/6 to 5/2.
            If Not pramBack(0) Is Nothing And Not pramBack(1) Is Nothing Then
                If CDbl(pramBack(0)) > CDbl(pramBack(1)) Then
                    pramBack(0) = pramBack(1)
                    pramBack(1) = getValue(ctlChk(0))
                    pramBack(2) = getValue(ctlChk(3))
                    pramBack(3) = getValue(ctlChk(2))
                Else
                    pramBack(2) = getValue(ctlChk(2))
                    pramBack(3) = getValue(ctlChk(3))
                End If
            Else
                pramBack(2) = getValue(ctlChk(2))
                pramBack(3) = getValue(ctlChk(3))
            End If

            ' pramBack keeps the values as entered (after any swap) for the snapshot, while
            ' pramVal receives the defaults and is what gets bound.
            pramVal = pramBack.Clone
            ' Loops over all four positions; fixVal(0) and fixVal(1) are Nothing, so only the
            ' minor entries are defaulted.
            For wantVal = 0 To cliLinkCtl.Length - 1
                If Not fixVal(wantVal) Is Nothing AndAlso pramVal(wantVal) Is Nothing Then
                    pramVal(wantVal) = fixVal(wantVal)
                End If
            Next


            ' Only the major controls decide the branch; a filled minor with an empty major is not
            ' searched.
            If Not chkCtlEmpty(ctlChk(0)) Then
                If Not chkCtlEmpty(ctlChk(1)) Then

                    ' Both bounds: from 3/6 to 5/2 gives "(Y > @a OR (Y = @a AND M >= @b)) AND (Y
                    ' < @c OR (Y = @c AND M <= @d))".
                    sql = String.Format(CST_WHERE_G_EQUAL_2, diff(0), diff(1), cliLinkCtl(0).getParamNm, cliLinkCtl(2).getParamNm) _
                          & CST_SQL_AND _
                          & String.Format(CST_WHERE_L_EQUAL_2, diff(0), diff(1), cliLinkCtl(1).getParamNm, cliLinkCtl(3).getParamNm)
                    If Not cliInp.Sql Is Nothing Then
                        sql = String.Format(cliInp.Sql, sql)
                    End If

                    ' The first entry carries the SQL; the other three bind the remaining
                    ' parameters with Nothing as their SQL text.
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql, cliLinkCtl(0).getParamNm, cliLinkCtl(0).DbType, pramVal(0)))
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, Nothing, cliLinkCtl(2).getParamNm, cliLinkCtl(2).DbType, pramVal(2)))
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, Nothing, cliLinkCtl(1).getParamNm, cliLinkCtl(1).DbType, pramVal(1)))
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, Nothing, cliLinkCtl(3).getParamNm, cliLinkCtl(3).DbType, pramVal(3)))
                    sql = sql.Replace(cliLinkCtl(0).getParamNm, getSqlSanitizing(cliLinkCtl(0).DbType, pramVal(0)))
                    sql = sql.Replace(cliLinkCtl(2).getParamNm, getSqlSanitizing(cliLinkCtl(2).DbType, pramVal(2)))
                    sql = sql.Replace(cliLinkCtl(1).getParamNm, getSqlSanitizing(cliLinkCtl(1).DbType, pramVal(1)))
                    sql = sql.Replace(cliLinkCtl(3).getParamNm, getSqlSanitizing(cliLinkCtl(3).DbType, pramVal(3)))
                    ' Each bound's display joins the major and minor text with their unit formats,
                    ' e.g. "3歳6月 ～ 5歳2月" for AGE.
                    cndTxt = String.Format(CST_CNT_BETWEEN, getCndText(ctlChk(0), False, dispNm(0)) & getCndText(ctlChk(2), False, dispNm(1)), getCndText(ctlChk(1), False, dispNm(0)) & getCndText(ctlChk(3), False, dispNm(1)))
                Else
                    sql = String.Format(CST_WHERE_G_EQUAL_2, diff(0), diff(1), cliLinkCtl(0).getParamNm, cliLinkCtl(2).getParamNm)
                    If Not cliInp.Sql Is Nothing Then
                        sql = String.Format(cliInp.Sql, sql)
                    End If
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql, cliLinkCtl(0).getParamNm, cliLinkCtl(0).DbType, pramVal(0)))
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, Nothing, cliLinkCtl(2).getParamNm, cliLinkCtl(2).DbType, pramVal(2)))
                    sql = sql.Replace(cliLinkCtl(0).getParamNm, getSqlSanitizing(cliLinkCtl(0).DbType, pramVal(0)))
                    sql = sql.Replace(cliLinkCtl(2).getParamNm, getSqlSanitizing(cliLinkCtl(2).DbType, pramVal(2)))
                    cndTxt = String.Format(CST_CNT_G_EQUAL, getCndText(ctlChk(0), False, dispNm(0)) & getCndText(ctlChk(2), False, dispNm(1)))
                End If
            Else
                If Not chkCtlEmpty(ctlChk(1)) Then
                    sql = String.Format(CST_WHERE_L_EQUAL_2, diff(0), diff(1), cliLinkCtl(1).getParamNm, cliLinkCtl(3).getParamNm)
                    If Not cliInp.Sql Is Nothing Then
                        sql = String.Format(cliInp.Sql, sql)
                    End If
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql, cliLinkCtl(1).getParamNm, cliLinkCtl(1).DbType, pramVal(1)))
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, Nothing, cliLinkCtl(3).getParamNm, cliLinkCtl(3).DbType, pramVal(3)))
                    sql = sql.Replace(cliLinkCtl(1).getParamNm, getSqlSanitizing(cliLinkCtl(1).DbType, pramVal(1)))
                    sql = sql.Replace(cliLinkCtl(3).getParamNm, getSqlSanitizing(cliLinkCtl(3).DbType, pramVal(3)))
                    cndTxt = String.Format(CST_CNT_L_EQUAL, getCndText(ctlChk(1), False, dispNm(0)) & getCndText(ctlChk(3), False, dispNm(1)))
                Else
                    ' Neither major set: only the major column is tested for NULL, without
                    ' getSqlWhere's multi-column expansion.
                    sql = String.Format(CST_WHERE_NULL, diff(0))
                    If Not cliInp.Sql Is Nothing Then
                        sql = String.Format(cliInp.Sql, sql)
                    End If
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql))
                    cndTxt = getCndText(Nothing, True)
                End If
            End If
            With (cliRet)
                .AddControl(New clsMSRSearchOut.clsControl(cliInp.CheckBoxControl, -1))
                ' The snapshot stores the linked names with the values as entered after swapping,
                ' not with the defaulted minors.
                .AddControl(New clsMSRSearchOut.clsControl(cliLinkCtl(0).LinkControl, pramBack(0)))
                .AddControl(New clsMSRSearchOut.clsControl(cliLinkCtl(1).LinkControl, pramBack(1)))
                .AddControl(New clsMSRSearchOut.clsControl(cliLinkCtl(2).LinkControl, pramBack(2)))
                .AddControl(New clsMSRSearchOut.clsControl(cliLinkCtl(3).LinkControl, pramBack(3)))
                .AddCondition(New clsMSRSearchOut.clsCondition(cliInp.TableCd, sql, getTabPageNm(ctlChk(0)), cliInp.DispName, cndTxt, Nothing))
            End With
            Return cliRet
        Catch ex As Exception
            Throw
        Finally
            cliLinkCtl = Nothing
            ctlChk = Nothing
            sql = Nothing
            cndTxt = Nothing
            pramBack = Nothing
            pramVal = Nothing
            dispNm = Nothing
            fixVal = Nothing
        End Try
    End Function

    '------------------------------------- 部分一致検索 -------------------------------------
    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]部分一致検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_LIKE As String = "Search_Like"
    Public Function Search_Like(ByVal ctl As MSR000C010,
                                ByVal cliInp As clsMSRSearchInp,
                                ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' Uses the match-type control to choose equality or a LIKE pattern.
            Return _Search_Like(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_NORMAL)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]患者氏名検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_PATIENT_NM As String = "Search_PatientNm"
    Public Function Search_PatientNm(ByVal ctl As MSR000C010,
                                     ByVal cliInp As clsMSRSearchInp,
                                     ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            ' With ENUM_PATIENT_NM, an empty value tests only the first column of ItemName for
            ' NULL.
            Return _Search_Like(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_PATIENT_NM)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：【サブルーチン】部分一致検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Private Function _Search_Like(ByVal ctl As MSR000C010,
                                  ByVal cliInp As clsMSRSearchInp,
                                  ByVal cliRet As clsMSRSearchOut,
                                  ByVal limit As ENUM_SEARCH_LIMIT) As clsMSRSearchOut
        ' LIKE worker. It resolves an optional cITEM selector, an optional cNOT negation control,
        ' the required cLIKE match-type control and the required cNORMAL control. For a filled
        ' value, the match type decides equality or which side gets the wildcard; for an empty
        ' value it builds a NULL test. Negation wraps either form.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, CST_FNC_LIKE, CST_LOG_PRODUCT, CST_LOG_CLASS, "LIKE検索 START")
        Dim cliLinkCtl As clsMSRSearchInp.clsLinkControls = Nothing
        Dim ctlItem As Control = Nothing
        Dim ctlChk As Control = Nothing
        Dim ctlTyp As Control = Nothing
        Dim ctlNot As Control = Nothing
        Dim itemNmAdd As String = Nothing
        Dim dispNmAdd As String = Nothing
        Dim val As String = Nothing
        Dim sql As String = Nothing
        Try
            Try
                ' 検索条件
                cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cITEM)
                If Not cliLinkCtl Is Nothing Then
                    ctlItem = findControl(ctl, cliLinkCtl.LinkControl)
                    If chkCtlEmpty(ctlItem) Then
                        Return cliRet
                    End If
                    itemNmAdd = String.Format(cliInp.ItemName, getValue(ctlItem))
                    dispNmAdd = getCndText(ctlItem)
                Else
                    ' Where条件作成
                    itemNmAdd = cliInp.ItemName
                    dispNmAdd = cliInp.DispName
                End If

                ' 完全一致チェック
                cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cNOT)
                If Not cliLinkCtl Is Nothing Then
                    ctlNot = findControl(ctl, cliLinkCtl.LinkControl)
                Else
                    ctlNot = Nothing
                End If

                ' 検索条件分岐
                cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cLIKE)
                ' The match-type control is required; getValue returns its MatchingCriteria.
                ctlTyp = findControl(ctl, cliLinkCtl.LinkControl)

                ' Where条件作成
                cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cNORMAL)
                ctlChk = findControl(ctl, cliLinkCtl.LinkControl)

                If Not chkCtlEmpty(ctlChk) Then
                    val = getValue(ctlChk)
                    ' The match type is compared numerically: 0 and 4 give equality, 1 gives
                    ' "value%", 2 gives "%value" and 3 gives "%value%". For example, "ABC" with
                    ' type 3 binds "%ABC%".
                    Select Case getValue(ctlTyp)
                        Case 0
                            sql = CST_WHERE_EQUAL
                        Case 1
                            sql = CST_WHERE_LIKE
                            val = val & CST_WILDCARD
                        Case 2
                            sql = CST_WHERE_LIKE
                            val = CST_WILDCARD & val
                        Case 3
                            sql = CST_WHERE_LIKE
                            val = CST_WILDCARD & val & CST_WILDCARD
                        Case 4
                            sql = CST_WHERE_EQUAL
                    End Select
                    sql = getSqlWhere(sql, itemNmAdd, cliLinkCtl.getParamNm)
                    ' Only a negation value that converts to 1 wraps the test as NOT(...). The
                    ' negation is applied before the optional outer template, so it stays inside
                    ' it.
                    If Not ctlNot Is Nothing AndAlso CDbl(getValue(ctlNot)) = 1 Then
                        sql = String.Format(CST_WHERE_NOT, sql)
                    End If
                    If Not cliInp.Sql Is Nothing Then
                        sql = String.Format(cliInp.Sql, sql)
                    End If
                    ' The bound value already includes any wildcards, so the literal in the
                    ' condition text shows them too.
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql, cliLinkCtl.getParamNm, cliLinkCtl.DbType, val))
                    sql = sql.Replace(cliLinkCtl.getParamNm, getSqlSanitizing(cliLinkCtl.DbType, val))
                Else
                    Select Case limit
                        Case ENUM_SEARCH_LIMIT.ENUM_PATIENT_NM
                            ' For the patient name, "A/SEPARATOR/B" becomes just "A" before the
                            ' NULL test.
                            itemNmAdd = Split(itemNmAdd, CST_SEPARATOR, 2, CompareMethod.Text)(0)
                    End Select

                    ' Negated emptiness means "has a value", so IS NOT NULL replaces IS NULL.
                    If Not ctlNot Is Nothing AndAlso CDbl(getValue(ctlNot)) = 1 Then
                        sql = CST_WHERE_NOT_NULL
                    Else
                        sql = CST_WHERE_NULL
                    End If
                    sql = getSqlWhere(sql, itemNmAdd, Nothing)
                    If Not cliInp.Sql Is Nothing Then
                        sql = String.Format(cliInp.Sql, sql)
                    End If
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql))
                End If

                With (cliRet)
                    .AddControl(New clsMSRSearchOut.clsControl(cliInp.CheckBoxControl, -1))
                    If Not ctlItem Is Nothing Then
                        .AddControl(New clsMSRSearchOut.clsControl(ctlItem.Name, getValue(ctlItem)))
                    End If
                    .AddControl(New clsMSRSearchOut.clsControl(ctlChk.Name, getValue(ctlChk)))
                    .AddControl(New clsMSRSearchOut.clsControl(ctlTyp.Name, getValue(ctlTyp)))
                    If Not ctlNot Is Nothing Then
                        .AddControl(New clsMSRSearchOut.clsControl(ctlNot.Name, getValue(ctlNot)))
                    End If
                    ' The condition's extra text joins the match type's display text with the
                    ' negation control's text.
                    .AddCondition(New clsMSRSearchOut.clsCondition(cliInp.TableCd, sql, getTabPageNm(ctlChk), dispNmAdd, getCndText(ctlChk, True), getCndText(ctlTyp) & getCndText(ctlNot)))
                End With
                Return cliRet

            Catch ex As Exception
                Throw
            End Try
        Finally
            cliLinkCtl = Nothing
            ctlItem = Nothing
            ctlChk = Nothing
            ctlTyp = Nothing
            ctlNot = Nothing
            itemNmAdd = Nothing
            dispNmAdd = Nothing
            sql = Nothing
            val = Nothing
        End Try
    End Function

    '------------------------------------- 有無検索、カウント -------------------------------------
    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]有無検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_EXISTS As String = "Search_Exists"
    Public Function Search_Exists(ByVal ctl As MSR000C010,
                                  ByVal cliInp As clsMSRSearchInp,
                                  ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            Return _Search_Exists(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_EXISTS)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]カウント
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_COUNT As String = "Search_Count"
    Public Function Search_Count(ByVal ctl As MSR000C010,
                                 ByVal cliInp As clsMSRSearchInp,
                                 ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        Try
            Return _Search_Exists(ctl, cliInp, cliRet, ENUM_SEARCH_LIMIT.ENUM_COUNT)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '*-----------------------------------------------------------------------
    '* 機能   ：【サブルーチン】有無検索、カウント
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Private Function _Search_Exists(ByVal ctl As MSR000C010,
                                    ByVal cliInp As clsMSRSearchInp,
                                    ByVal cliRet As clsMSRSearchOut,
                                    ByVal limit As ENUM_SEARCH_LIMIT) As clsMSRSearchOut
        ' Builds an EXISTS or count test from ItemName. Only a filled control whose value converts
        ' to 1 selects the positive form. Anything else, including an empty control, selects NOT
        ' EXISTS or "= 0", so the condition is always added.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, CST_FNC_EXISTS, CST_LOG_PRODUCT, CST_LOG_CLASS, "有無検索 START")
        Dim cliLinkCtl As clsMSRSearchInp.clsLinkControls = Nothing
        Dim ctlChk As Control = Nothing
        Dim sql As String = Nothing
        Try
            ' Where条件作成
            cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cNORMAL)
            ctlChk = findControl(ctl, cliLinkCtl.LinkControl)
            ' AndAlso keeps CDbl from running on an empty control.
            If Not chkCtlEmpty(ctlChk) AndAlso CDbl(getValue(ctlChk)) = 1 Then
                Select Case limit
                    Case ENUM_SEARCH_LIMIT.ENUM_EXISTS
                        sql = CST_WHERE_EXISTS
                    Case ENUM_SEARCH_LIMIT.ENUM_COUNT
                        sql = CST_WHERE_COUNT
                End Select
            Else
                Select Case limit
                    Case ENUM_SEARCH_LIMIT.ENUM_EXISTS
                        sql = CST_WHERE_NOT_EXISTS
                    Case ENUM_SEARCH_LIMIT.ENUM_COUNT
                        sql = CST_WHERE_NOT_COUNT
                End Select
            End If
            ' These templates have no parameter, so the SQL needs no literal substitution and the
            ' parameter entry holds only the text.
            sql = String.Format(sql, cliInp.ItemName)
            cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, sql))

            With (cliRet)
                .AddControl(New clsMSRSearchOut.clsControl(cliInp.CheckBoxControl, -1))
                .AddControl(New clsMSRSearchOut.clsControl(ctlChk.Name, getValue(ctlChk)))
                .AddCondition(New clsMSRSearchOut.clsCondition(cliInp.TableCd, sql, getTabPageNm(ctlChk), cliInp.DispName, getCndText(ctlChk, True), Nothing))
            End With
            Return cliRet

        Catch ex As Exception
            Throw
        Finally
            cliLinkCtl = Nothing
            ctlChk = Nothing
            sql = Nothing
        End Try
    End Function

    '------------------------------------- 独自検索 -------------------------------------
    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]独自検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Function Search_Original(ByVal cliRet As clsMSRSearchOut,
                                    ByVal ctl As Control,
                                    ByVal ctlName As String,
                                    ByVal DispName As String,
                                    ByVal TableCd As Integer,
                                    ByVal ItemName As String,
                                    ByVal Method As String,
                                    ByVal Method1 As String,
                                    ByVal NotMatch As String,
                                    ByVal MethodName As String,
                                    ByVal NotMatchName As String,
                                    ByVal ParamName As String,
                                    ByVal dbType As TELREMEX.clsDB.Enum_dbType) As clsMSRSearchOut

        ' Builds one condition from explicit arguments instead of a clsMSRSearchInp. Method "1"
        ' uses Method1 to pick prefix, suffix, contains or equal matching. Method "2" inserts the
        ' operator text from MethodName between the column and the parameter. Any other Method
        ' returns cliRet unchanged. NotMatch "1" negates.
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "Search_Original", CST_LOG_PRODUCT, CST_LOG_CLASS, "独自検索 START")
        Dim ctlChk As Control = Nothing
        Dim pramVal As String = Nothing
        Dim sql As String = Nothing
        Try
            ' ctl can be any container; the name is searched through all of its descendants.
            ctlChk = findControl(ctl, ctlName)
            If Not chkCtlEmpty(ctlChk) Then
                pramVal = getValue(ctlChk)
                ' Integer.Parse throws on a non-numeric Method, which the Catch rethrows.
                Select Case Integer.Parse(Method) - 1
                    Case 0
                        Select Case Integer.Parse(Method1) - 1
                            Case 0
                                sql = CST_WHERE_LIKE
                                pramVal = pramVal & CST_WILDCARD
                            Case 1
                                sql = CST_WHERE_LIKE
                                pramVal = CST_WILDCARD & pramVal
                            Case 2
                                sql = CST_WHERE_LIKE
                                pramVal = CST_WILDCARD & pramVal & CST_WILDCARD
                            Case 3
                                sql = CST_WHERE_EQUAL
                        End Select
                    Case 1
                        ' A date with "<=" is rewritten as "<" the next day, so the whole end day
                        ' is included.
                        If dbType = TELREMEX.clsDB.Enum_dbType.dbDateTime AndAlso MethodName.Trim = "<=" AndAlso IsDate(pramVal) Then
                            pramVal = DateAdd(DateInterval.Day, 1, CDate(pramVal))
                            sql = CST_WHERE_LESSSR
                        Else
                            ' The operator text is placed into the SQL as given, e.g. MethodName
                            ' ">=" gives "{0} >= {1}".
                            sql = "{0} " & MethodName & " {1}"
                        End If
                    Case Else
                        Return cliRet
                End Select

                ' ItemName fills {0} and ParamName fills {1}; unlike the other entries, no
                ' separator expansion takes place.
                sql = String.Format(sql, ItemName, ParamName)
                If Integer.Parse(NotMatch) = 1 Then
                    sql = String.Format(CST_WHERE_NOT, sql)
                End If
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(TableCd, sql, ParamName, dbType, pramVal))
                sql = sql.Replace(ParamName, getSqlSanitizing(dbType, pramVal))
            Else
                ' An empty control yields a NULL test; NotMatch "1" turns it into IS NOT NULL.
                If Integer.Parse(NotMatch) = 1 Then
                    sql = CST_WHERE_NOT_NULL
                Else
                    sql = CST_WHERE_NULL
                End If
                sql = String.Format(sql, ItemName)
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(TableCd, sql))
            End If

            ' The condition text is the operator text, a full-width space, and the value's display
            ' text or "未入力"; no tab caption is recorded.
            cliRet.AddCondition(New clsMSRSearchOut.clsCondition(Integer.Parse(TableCd), sql, Nothing, DispName, MethodName & "　" & getCndText(ctlChk, True), NotMatchName))
            Return cliRet

        Catch ex As Exception
            Throw
        Finally
            ctlChk = Nothing
            sql = Nothing
        End Try
    End Function

    '------------------------------------- OR検索 -------------------------------------
    '*-----------------------------------------------------------------------
    '* 機能   ：[ファンクション]OR検索
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*-----------------------------------------------------------------------
    Public Const CST_FNC_OR As String = "Search_Or"
    Public Function Search_Or(ByVal ctl As MSR000C010,
                              ByVal cliInp As clsMSRSearchInp,
                              ByVal cliRet As clsMSRSearchOut) As clsMSRSearchOut
        ' Builds an IN list from several controls named in one comma-separated LinkControl. Each
        ' filled control becomes a parameter named "@" plus its Name, and controls that are
        ' missing or empty are skipped. The negation control can turn the list into NOT(...).
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, CST_FNC_OR, CST_LOG_PRODUCT, CST_LOG_CLASS, "標準検索 START")
        Dim cliLinkCtl As clsMSRSearchInp.clsLinkControls = Nothing
        Dim ctlChk As Control = Nothing
        Dim ctlType As Control = Nothing
        Dim pramVal As String = Nothing
        Dim val As String = Nothing
        Dim dspValue As String = Nothing
        Dim pram As ArrayList = Nothing
        Try
            pram = New ArrayList

            ' 完全一致チェック
            cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cNOT)
            If Not cliLinkCtl Is Nothing Then
                ctlType = findControl(ctl, cliLinkCtl.LinkControl)
            Else
                ctlType = Nothing
            End If

            ' Where条件作成
            cliLinkCtl = cliInp.getLinkControl(ENUM_SQL_CTYPE.cNORMAL)

            ' A name that matches no control makes findControl return Nothing, and that entry is
            ' skipped.
            Dim ctlNames() As String = Split(cliLinkCtl.LinkControl, ",")
            For Each s As String In ctlNames
                ctlChk = findControl(ctl, s)
                If Not ctlChk Is Nothing Then
                    If Not chkCtlEmpty(ctlChk) Then
                        ' The list grows as ",@A,@B"; the leading comma is dropped when the IN
                        ' clause is built.
                        pramVal = pramVal & ",@" & ctlChk.Name
                        val = getValue(ctlChk)
                        ' Each entry is a two-element array of parameter name and value, read back
                        ' below as pram(i)(0) and pram(i)(1).
                        pram.Add({"@" & ctlChk.Name, val})
                        dspValue = dspValue & Space(1) & getCndText(ctlChk)
                        cliRet.AddControl(New clsMSRSearchOut.clsControl(ctlChk.Name, val))
                    End If
                End If
            Next

            ' When no listed control holds a value, no IN clause or parameter entry is produced.
            If Not pramVal Is Nothing Then
                ' ItemName "COL" with values in A and B gives "COL IN (@A,@B)".
                pramVal = getSqlWhere(CST_WHERE_IN, cliInp.ItemName, pramVal.Substring(1))
                If CDbl(getValue(ctlType)) = 1 Then
                    pramVal = String.Format(CST_WHERE_NOT, pramVal)
                End If

                ' The first parameter carries the SQL text; the loop below binds the remaining
                ' ones with Nothing as their text.
                cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, pramVal, pram(0)(0), cliLinkCtl.DbType, pram(0)(1)))
                pramVal = pramVal.Replace(pram(0)(0), getSqlSanitizing(cliLinkCtl.DbType, pram(0)(1)))

                For wkIdx As Integer = 1 To pram.Count - 1
                    cliRet.AddDBParam(New clsMSRSearchOut.clsDbParam(cliInp.TableCd, Nothing, pram(wkIdx)(0), cliLinkCtl.DbType, pram(wkIdx)(1)))
                    pramVal = pramVal.Replace(pram(wkIdx)(0), getSqlSanitizing(cliLinkCtl.DbType, pram(wkIdx)(1)))
                Next
            End If

            With (cliRet)
                If Not cliInp.CheckBoxControl Is Nothing Then
                    .AddControl(New clsMSRSearchOut.clsControl(cliInp.CheckBoxControl, -1))
                End If
                If Not ctlType Is Nothing Then
                    .AddControl(New clsMSRSearchOut.clsControl(ctlType.Name, getValue(ctlType)))
                End If
                ' Substring(1) drops the space added before each value's display text; this step
                ' expects at least one value to have been collected.
                .AddCondition(New clsMSRSearchOut.clsCondition(cliInp.TableCd, pramVal, Nothing, cliInp.DispName, dspValue.Substring(1), getCndText(ctlType)))
            End With
            Return cliRet

        Catch ex As Exception
            Throw
        Finally
            cliLinkCtl = Nothing
            ctlChk = Nothing
            ctlType = Nothing
            pramVal = Nothing
            val = Nothing
            dspValue = Nothing
            ' The list is cleared in Finally so the collected name/value arrays are released on
            ' every exit path.
            If Not pram Is Nothing Then
                pram.Clear()
                pram = Nothing
            End If
        End Try
    End Function

    '*******************************************************************
    '* 機能   ：[ファンクション]コントロールの値のみ登録する
    '* 返り値 ：clsMSRSearchOut 検索payload
    '*******************************************************************
    Public Sub setSearchControl(ByVal target As Control,
                                ByRef cliRet As clsMSRSearchOut)
        ' Records the current value of every supported control under target, depth-first.
        ' Containers are recursed into before their own type is checked. Radio buttons store -1 or
        ' 0, the listed BT_ types store getValue, and all other types are skipped. Entries are
        ' appended to cliRet, which is passed ByRef through the recursion.
        Dim ctlClass As Boolean
        Dim chk As Boolean

        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "setSearchControl", CST_LOG_PRODUCT, CST_LOG_CLASS, "コントロール値のみ登録 START")
        Try
            For Each ct As Control In target.Controls
                If ct.Controls.Count > 0 Then
                    Call setSearchControl(ct, cliRet)
                End If
                ctlClass = True

                ' Select Case on True picks the first Case whose TypeOf test holds, so each
                ' control is recorded at most once.
                Select Case ctlClass
                    Case TypeOf ct Is RadioButton
                        chk = CType(ct, RadioButton).Checked
                        Select Case chk
                            Case True
                                cliRet.AddControl(New clsMSRSearchOut.clsControl(ct.Name, -1))
                            Case False
                                cliRet.AddControl(New clsMSRSearchOut.clsControl(ct.Name, 0))
                        End Select
                    Case TypeOf ct Is BT_NumericUpDown, TypeOf ct Is BT_Number, TypeOf ct Is BT_CheckBox, TypeOf ct Is BT_TextBox, TypeOf ct Is BT_Date, TypeOf ct Is BT_MultiComboBox, TypeOf ct Is BT_Mask
                        cliRet.AddControl(New clsMSRSearchOut.clsControl(ct.Name, getValue(ct)))
                End Select
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "共通関数"
    ''' <summary>
    ''' Returns the control's value as a string, or Nothing when it counts as empty. Numbers and the
    ''' check-box -1/0 are converted to strings by the function's return type. Controls not matched
    ''' below return their Text.
    ''' </summary>
    Public Function getValue(ByVal ctlInput As Control) As String

        Dim flg As Boolean
        Dim Check As Boolean
        Dim dateChk As Boolean
        Dim empty As Boolean
        Dim ctlDate As BT_Date
        Dim dateTyp As Date
        Dim ctlCmb As BT_MultiComboBox
        Dim ctlMsk As BT_Mask
        Dim ctlN_NUD As BT_NumericUpDown
        Dim ctlN_num As BT_Number

        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getValue", CST_LOG_PRODUCT, CST_LOG_CLASS, "コントロール値取得 START")
        Try
            If ctlInput Is Nothing Then Return Nothing

            flg = True
            ' Select Case on True: the first TypeOf test that holds decides the branch.
            Select Case flg
                Case TypeOf ctlInput Is BT_CheckBox
                    Check = CType(ctlInput, BT_CheckBox).Checked
                    Select Case Check
                        Case True
                            Return -1
                        Case False
                            Return 0
                    End Select
                Case TypeOf ctlInput Is BT_Date
                    ctlDate = ctlInput
                    dateChk = True
                    Select Case dateChk
                        ' dateTyp is never assigned, so it holds the default Date; a control still
                        ' at that value counts as empty.
                        Case dateTyp.Equals(ctlDate.DateValue)
                            Return Nothing
                        Case ctlDate.DateStyle = BT_Date.Enum_DateStyle.Mon_Style
                            ' The "/" in these formats is the current culture's date separator,
                            ' since DateTime.ToString treats it as a placeholder.
                            Return ctlDate.DateValue.ToString("MM/dd")
                        Case Else
                            Return ctlDate.DateValue.ToString("yyyy/MM/dd")
                    End Select
                Case TypeOf ctlInput Is BT_MultiComboBox
                    ctlCmb = ctlInput
                    ' A free-text combo (DropDown style, with a link control and DisplayMemberEx
                    ' set, and DisplayMember equal to ValueMember) returns its typed Text. Any
                    ' other combo returns SelectedValue.
                    If ctlCmb.DropDownStyle = ComboBoxStyle.DropDown AndAlso
                       Not String.IsNullOrEmpty(ctlCmb.LinkControl) AndAlso
                       Not String.IsNullOrEmpty(ctlCmb.DisplayMemberEx) AndAlso
                       ctlCmb.DisplayMember = ctlCmb.ValueMember Then
                        Return ctlCmb.Text
                    Else
                        Return ctlCmb.SelectedValue
                    End If
                Case TypeOf ctlInput Is BT_Like
                    Return CType(ctlInput, BT_Like).MatchingCriteria
                Case TypeOf ctlInput Is BT_Mask
                    ctlMsk = ctlInput
                    empty = True
                    Select Case empty
                        Case ctlMsk.IsNullOrEmpty
                            Return Nothing
                        Case Else
                            Return ctlMsk.Text
                    End Select
                Case TypeOf ctlInput Is BT_NumericUpDown
                    ctlN_NUD = ctlInput
                    Select Case True
                        ' An empty Text means no entry even though Value always holds a number, so
                        ' Nothing is returned instead of that number.
                        Case String.IsNullOrEmpty(ctlN_NUD.Text)
                            Return Nothing
                        Case Else
                            Return ctlN_NUD.Value
                    End Select
                Case TypeOf ctlInput Is BT_Number
                    ctlN_num = ctlInput
                    Select Case True
                        Case String.IsNullOrEmpty(ctlN_num.Text)
                            Return Nothing
                        Case Else
                            Return ctlN_num.DblValue
                    End Select
                Case Else
                    Return ctlInput.Text
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the text shown in a condition rather than the bound value: dates as DisplayText,
    ''' combos with their linked text, match types looked up by code. With Empty True, a Nothing or
    ''' empty result becomes "未入力". format applies only to plain controls with non-empty Text, e.g.
    ''' "{0}歳" with "3" gives "3歳".
    ''' </summary>
    Public Function getCndText(ByVal ctlInput As Control, _
                               Optional ByVal Empty As Boolean = False, _
                               Optional ByVal format As String = Nothing) As String

        Dim Rtn As String = Nothing
        Dim flg As Boolean
        Dim dateChk As Boolean
        Dim text As Boolean
        Dim ctlDate As BT_Date
        Dim dateTyp As Date
        Dim ctlCmb As BT_MultiComboBox
        Dim dt12 As DataTable = Nothing
        Dim ctlMsk As BT_Mask

        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getCndText", CST_LOG_PRODUCT, CST_LOG_CLASS, "検索条件用テキスト取得 START")
        Try
            If Not ctlInput Is Nothing Then
                flg = True
                Select Case flg
                    Case TypeOf ctlInput Is BT_CheckBox
                        ' Check boxes contribute no condition text.
                        Rtn = Nothing
                    Case TypeOf ctlInput Is BT_Date
                        ctlDate = ctlInput
                        dateChk = True
                        Select Case dateChk
                            Case dateTyp.Equals(ctlDate.DateValue)
                                Rtn = Nothing
                            Case Else
                                Rtn = ctlDate.DisplayText
                        End Select
                        ctlDate = Nothing
                    Case TypeOf ctlInput Is BT_MultiComboBox
                        ctlCmb = ctlInput
                        Select Case True
                            Case String.IsNullOrEmpty(ctlCmb.Text)
                                Rtn = Nothing
                            Case ctlCmb.DropDownStyle = ComboBoxStyle.DropDown AndAlso
                                 Not String.IsNullOrEmpty(ctlCmb.LinkControl) AndAlso
                                 Not String.IsNullOrEmpty(ctlCmb.DisplayMemberEx)
                                ' Free-text combos show their own text and the linked control's
                                ' text as "text:linked", e.g. "12:Name".
                                Rtn = String.Format(CST_CNT_COMBO, ctlCmb.Text, ctlCmb.getLinkControlText())
                            Case Else
                                Rtn = ctlCmb.Text
                        End Select
                        ctlCmb = Nothing
                    Case TypeOf ctlInput Is BT_Like
                        Dim ctlLike As BT_Like = ctlInput
                        Select Case True
                            ' Match type 0 has no text. Other codes are looked up in the table
                            ' from clsConst.getMatchingCriteria, which is disposed even if the
                            ' lookup throws.
                            Case ctlLike.MatchingCriteria = 0
                                Rtn = Nothing
                            Case Else
                                dt12 = clsConst.getMatchingCriteria(True)
                                Try
                                    Rtn = clsMSRCOMMON.getDtItem(dt12, ctlLike.MatchingCriteria)
                                Finally
                                    dt12.Dispose()
                                    dt12 = Nothing
                                End Try
                        End Select
                        ctlLike = Nothing
                    Case TypeOf ctlInput Is BT_Mask
                        ctlMsk = ctlInput
                        text = True
                        Select Case text
                            Case ctlMsk.IsNullOrEmpty
                                Rtn = Nothing
                            Case Else
                                Select Case ctlMsk.MaskMode
                                    Case BT_Mask.Enm_MaskMode.LONGTIME
                                        Select Case ctlMsk.Text.Length > 3
                                            Case True
                                                Rtn = ctlInput.Text
                                            Case Else
                                                Rtn = ctlMsk.Text
                                        End Select
                                    Case Else
                                        Rtn = ctlMsk.Text
                                End Select
                        End Select
                        ctlMsk = Nothing
                    Case Else
                        Select Case True
                            Case format Is Nothing OrElse String.IsNullOrEmpty(ctlInput.Text)
                                Rtn = ctlInput.Text
                            Case Else
                                Rtn = String.Format(format, ctlInput.Text)
                        End Select
                End Select
            End If
            Select Case True
                ' This also runs when ctlInput is Nothing, which is how the range searches get
                ' "未入力" for an empty range.
                Case Empty AndAlso (Rtn Is Nothing OrElse String.IsNullOrEmpty(Rtn))
                    Rtn = "未入力"
            End Select
            Return Rtn

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' A Nothing control counts as not empty, so callers take the filled branch and getValue then
    ''' returns Nothing. Dates count as empty at the default Date value, combos and other controls
    ''' when their Text is empty, and masks by their IsNullOrEmpty flag.
    ''' </summary>
    Public Function chkCtlEmpty(ByRef ctlInput As Control) As Boolean
        Dim flg As Boolean
        Dim dateTyp As Date
        Dim comb As BT_MultiComboBox
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "chkCtlEmpty", CST_LOG_PRODUCT, CST_LOG_CLASS, "コントロール未入力判定 START")
        Try
            If ctlInput Is Nothing Then Return False
            flg = True
            Select Case flg
                Case TypeOf ctlInput Is BT_Date
                    dateTyp = CType(ctlInput, BT_Date).DateValue
                    ' Nothing converted to Date is the default Date, the same value getValue
                    ' treats as no entry.
                    Return dateTyp.Equals(Nothing)
                Case TypeOf ctlInput Is BT_MultiComboBox
                    comb = ctlInput
                    Return String.IsNullOrEmpty((comb).Text)
                Case TypeOf ctlInput Is BT_Mask
                    Return CType(ctlInput, BT_Mask).IsNullOrEmpty
                Case Else
                    Return String.IsNullOrEmpty(ctlInput.Text)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Function findControl(ByVal ctl As Control, ByVal ctlName As String) As Control
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "findControl", CST_LOG_PRODUCT, CST_LOG_CLASS, "コントロール名よりコントロールを取得 START")
        Try
            ' "= Nothing" on a string is true for both Nothing and "", so an empty name also
            ' returns Nothing.
            If ctlName = Nothing Then Return Nothing

            ' Searches all descendants and returns the first match, so duplicate names resolve to
            ' whichever control Find lists first.
            Dim o() As Control = ctl.Controls.Find(ctlName, True)
            Try
                If o.Length > 0 Then
                    Return o(0)
                Else
                    Return Nothing
                End If
            Finally
                o = Nothing
            End Try

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the caption of the tab page containing ctl, or Nothing when there is none. Tabs on a
    ''' left-aligned TabControl also give Nothing. Otherwise the first character of the caption is
    ''' dropped and trailing spaces are trimmed: "XBasic  " gives "Basic".
    ''' </summary>
    Private Function getTabPageNm(ByVal ctl As Control) As String
        Dim tp As TabPage
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getTabPageNm", CST_LOG_PRODUCT, CST_LOG_CLASS, "タブページ名を取得 START")
        Try
            tp = getParentTabPage(ctl)
            If tp Is Nothing Then Return Nothing
            ' The cast requires a TabPage's parent to be a TabControl.
            If CType(tp.Parent, TabControl).Alignment = TabAlignment.Left Then
                Return Nothing
            Else
                Return tp.Text.Substring(1).TrimEnd()
            End If
        Catch ex As Exception
            Throw
        Finally
            tp = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Walks up the Parent chain until a TabPage or the top is reached; the control itself counts
    ''' if it is a TabPage.
    ''' </summary>
    Private Function getParentTabPage(ByVal ctl As Control) As Control
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getParentTabPage", CST_LOG_PRODUCT, CST_LOG_CLASS, "タブページコンテナを検索 START")
        Try
            If ctl Is Nothing Then Return Nothing
            If TypeOf ctl Is TabPage Then
                Return ctl
            End If
            If Not ctl.Parent Is Nothing Then
                Return getParentTabPage(ctl.Parent)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' SQL条件文を生成する
    ''' </summary>
    ''' <param name="Format">フォーマット</param>
    ''' <param name="ColName">フィールド名</param>
    ''' <param name="PrmName">パラムテーブル</param>
    ''' <returns>SQL条件文</returns>
    ''' <remarks></remarks>
    Private Function getSqlWhere(ByVal Format As String, ByVal ColName As String, ByVal ParamArray PrmName() As String) As String
        ' Fills Format with the column and parameter names. A column list with CST_SEPARATOR is
        ' expanded per column, joined with AND when PrmName is Nothing and with OR otherwise, then
        ' wrapped in parentheses. "A/SEPARATOR/B" with "{0} = {1}" and "@P" gives "( A = @P OR B =
        ' @P )".
        Dim Rtn As String = Nothing
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getSqlWhere", CST_LOG_PRODUCT, CST_LOG_CLASS, "SQL条件文生成 START")
        Try
            Select Case True
                Case ColName.IndexOf(CST_SEPARATOR) >= 0
                    For Each s As String In Split(ColName, CST_SEPARATOR, -1, CompareMethod.Text)
                        Select Case PrmName Is Nothing
                            Case True
                                Rtn = Rtn & CST_SQL_AND & String.Format(Format, s)
                            Case Else
                                ' Up to five parameter names are passed as separate format
                                ' arguments so they fill {1} to {5}.
                                Select Case PrmName.Length - 1
                                    Case 0
                                        Rtn = Rtn & CST_SQL_OR & String.Format(Format, s, PrmName(0))
                                    Case 1
                                        Rtn = Rtn & CST_SQL_OR & String.Format(Format, s, PrmName(0), PrmName(1))
                                    Case 2
                                        Rtn = Rtn & CST_SQL_OR & String.Format(Format, s, PrmName(0), PrmName(1), PrmName(2))
                                    Case 3
                                        Rtn = Rtn & CST_SQL_OR & String.Format(Format, s, PrmName(0), PrmName(1), PrmName(2), PrmName(3))
                                    Case 4
                                        Rtn = Rtn & CST_SQL_OR & String.Format(Format, s, PrmName(0), PrmName(1), PrmName(2), PrmName(3), PrmName(4))
                                    Case Else
                                        Rtn = Rtn & CST_SQL_OR & String.Format(Format, s, PrmName)
                                End Select
                        End Select
                    Next
                    Select Case PrmName Is Nothing
                        Case True
                            ' Each part was prefixed with its joiner, so the first joiner's length
                            ' is cut off before wrapping.
                            Rtn = String.Format(CST_PARENTHESES, Rtn.Substring(CST_SQL_AND.Length))
                        Case Else
                            Rtn = String.Format(CST_PARENTHESES, Rtn.Substring(CST_SQL_OR.Length))
                    End Select
                Case Else
                    Select Case PrmName Is Nothing
                        Case True
                            ' PrmName is Nothing here, so Format is expected to use only {0}.
                            Rtn = String.Format(Format, ColName, PrmName)
                        Case Else
                            Select Case PrmName.Length - 1
                                Case 0
                                    Rtn = String.Format(Format, ColName, PrmName(0))
                                Case 1
                                    Rtn = String.Format(Format, ColName, PrmName(0), PrmName(1))
                                Case 2
                                    Rtn = String.Format(Format, ColName, PrmName(0), PrmName(1), PrmName(2))
                                Case 3
                                    Rtn = String.Format(Format, ColName, PrmName(0), PrmName(1), PrmName(2), PrmName(3))
                                Case 4
                                    Rtn = String.Format(Format, ColName, PrmName(0), PrmName(1), PrmName(2), PrmName(3), PrmName(4))
                                Case Else
                                    Rtn = String.Format(Format, ColName, PrmName)
                            End Select
                    End Select
            End Select
            Return Rtn
        Catch ex As Exception
            Throw
        Finally
            ' Return has already stored the result, so clearing the local in Finally does not
            ' change what the caller receives.
            Rtn = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Turns a bound value into an SQL literal for the readable condition text, doubling single
    ''' quotes: O'Neil becomes 'O''Neil'. Dates and NVarChar values are always quoted, and a Nothing
    ''' date gives ''. Other types return numeric text bare and quote anything else.
    ''' </summary>
    Private Function getSqlSanitizing(ByVal DbType As TELREMEX.clsDB.Enum_dbType, ByVal value As String) As String
        TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "getSqlSanitizing", CST_LOG_PRODUCT, CST_LOG_CLASS, "SQL文サニタイジング START")
        Try
            Select Case DbType
                Case TELREMEX.clsDB.Enum_dbType.dbDateTime
                    Return "'" & If(value, String.Empty).Replace("'", "''") & "'"
                Case TELREMEX.clsDB.Enum_dbType.dbNVarChar
                    Return "'" & value.Replace("'", "''") & "'"
                Case Else
                    Dim num As Double
                    ' Parsing uses the invariant culture, so "12.5" stays bare while "abc" becomes
                    ' 'abc'. A Nothing value is returned as Nothing, and String.Replace with a
                    ' Nothing replacement removes the placeholder from the text.
                    If value Is Nothing OrElse Double.TryParse(value, NumberStyles.Float, CultureInfo.InvariantCulture, num) Then
                        Return value
                    End If
                    Return "'" & value.Replace("'", "''") & "'"
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
