' Turns the entries in search controls on a Windows Forms screen into SQL condition text and
' matching named parameters. Callers register groups of search items with addContorl and then call
' getSearch with the screen. For each item whose check box or radio button is checked, getSearch
' finds the linked controls by name, reads their values, and has one of the Search_ builders
' append entries to one shared datSearchOutput, which is kept in datOutPut. The public getSqlWhere
' joins the stored conditions with AND, and setDbParam or setDbParamDa binds the stored parameters
' on a clsDB. Both read datOutPut, so they only work after getSearch, and a caller should pass
' both the same table code so the text and the parameters match.
Imports TELREMEX

''' <summary>
''' One instance holds the registered items and the result of the last getSearch. The usual order is
''' addContorl, then getSearch, then getSqlWhere and setDbParam, with delControl before the next
''' search.
''' </summary>
Public Class clsSearch
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "変数定義"
    ''' <summary>
    ''' In the condition templates, {0} is the column name from ItemName and {1}/{2} are parameter
    ''' names. They are filled by String.Format, so values never enter the SQL text.
    ''' </summary>
    Private Const CST_WHERE_EQUAL As String = "{0} = {1}"
    Private Const CST_WHERE_NOT_EQUAL As String = "NOT {0} = {1}"
    Private Const CST_WHERE_BETWEEN As String = "{0} BETWEEN {1} AND {2}"
    ''' <summary>
    ''' This is a half-open date range. Search_Range adds one day to the To value, so "&lt; To+1
    ''' day" still includes every time on the To day.
    ''' </summary>
    Private Const CST_WHERE_BETWEEN_DATE = "{0} >= {1} AND {0} < {2}"
    Private Const CST_WHERE_G_EQUAL As String = "{0} >= {1}"
    Private Const CST_WHERE_L_EQUAL As String = "{0} <= {1}"
    Private Const CST_WHERE_LESSSR As String = "{0} < {1}"
    Private Const CST_WHERE_NULL As String = "{0} IS NULL"
    Private Const CST_WHERE_NOT_NULL As String = "{0} IS NOT NULL"
    Private Const CST_WHERE_LIKE As String = "{0} LIKE {1}"
    ''' <summary>
    ''' Matches a row when its column equals the parameter, or when an LTM_MNGITEM row exists whose
    ''' MNGITEM_CD is the column value and whose MNGITEM_COPY_CD is the parameter. {0} is used
    ''' twice, once in each branch.
    ''' </summary>
    Public Const CST_WHERE_EXISTS_MNGITEM_CD As String = "( EXISTS ( SELECT MNGITEM_CD FROM LTM_MNGITEM MM WHERE MM.MNGITEM_CD = {0} AND MM.MNGITEM_COPY_CD = {1} ) OR {0} = {1} )"
    Private Const CST_WILDCARD As String = "%"
    'SQL句
    Private Const CST_SQL_OR As String = " OR "
    Private Const CST_SQL_AND As String = " AND "
    Private Const CST_SQL_WHERE As String = " WHERE "
    ''' <summary>
    ''' Wraps the per-column conditions that the private getSqlWhere builds when ItemName holds
    ''' several columns. This keeps an OR group from mixing with the AND chain in the public
    ''' getSqlWhere.
    ''' </summary>
    Private Const CST_PARENTHESES As String = "( {0} )"

    ''' <summary>
    ''' Joins several column names inside one ItemName. The private getSqlWhere expands it into one
    ''' condition per column. Search_Like's PATIENT_NM null test keeps only the first column.
    ''' </summary>
    Public Const CST_SEPARATOR As String = "/SEPARATOR/"

    'ログ出力定数
    Private Const CST_LOG_PRODUCT As String = "診療情報管理"
    Private Const CST_LOG_CLASS As String = "検索処理(clsSearch)"

#End Region

    ''' <summary>
    ''' Each element is a whole datSearchInput array added by one addContorl call, not a single
    ''' item.
    ''' </summary>
    Private aryInput As New ArrayList           '入力項目
    ''' <summary>
    ''' Set by getSearch and read by getSqlWhere, setDbParam and setDbParamDa. It is Nothing after
    ''' delControl or Dispose.
    ''' </summary>
    Private datOutPut As datSearchOutput        '検索項目結果


    '検索条件対象コントロール
    Public Enum ENUM_SEARCH_TYPE As Byte

        ''' <summary>
        ''' getSearch uses this value to pick the builder. The implicit values are RANGE = 1,
        ''' AMBIGUOUS = 2, PATIENT_NM = 3 and EXISTS_MNGITEM_CD = 4.
        ''' </summary>
        NORNAL = 0

        RANGE
        AMBIGUOUS
        PATIENT_NM

        EXISTS_MNGITEM_CD

    End Enum

    Public Enum ENUM_SQL_CTYPE As Byte

        ''' <summary>
        ''' The role of a linked control, passed to getLinkControl: value (cNORMAL), range bounds
        ''' (cFROM = 1, cTO = 2), match mode (cLIKE = 3), management-item code (cExistsMngItemCd =
        ''' 4) or negation.
        ''' </summary>
        cNORMAL = 0

        cFROM
        cTO
        cLIKE

        cExistsMngItemCd

        ''' <summary>
        ''' Only Search_Normal asks for this role, and it works when the item has no such control.
        ''' </summary>
        cNOT = 99

    End Enum

    '==============================================================================
    '機能      :デストラクタ
    '
    '引数      :disposing As Boolean  分岐処理用識別フラグ
    '==============================================================================
    Public Sub Dispose(ByVal disposing As Boolean)

        ' Clears the state whatever the value of disposing. Afterwards aryInput is Nothing, so
        ' addContorl, delControl and getSearch would fail, and the instance must not be reused.
        aryInput.Clear()
        aryInput = Nothing
        datOutPut = Nothing

    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に入れます。
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)

    End Sub

    '==============================================================================
    '機能      :コントロールデータクリア
    '
    '引数      :なし
    '
    '返り値    :なし
    '
    '機能説明  :
    '
    '備考      :
    '==============================================================================
    Public Sub delControl()
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "delControl", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "データクリア START")

        ' Keeps the list object so that addContorl still works. Because datOutPut is dropped,
        ' getSqlWhere and setDbParam need a new getSearch before they are called again.
        aryInput.Clear()
        datOutPut = Nothing

    End Sub

    '==============================================================================
    '機能      :検索項目追加
    '
    '引数      :検索項目配列
    '           
    '
    '返り値    :なし
    '
    '機能説明  :
    '           
    '
    '備考      :
    '==============================================================================
    Public Sub addContorl(ByVal datInput() As datSearchInput)

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "addContorl", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "入力データ追加 START")

        ' Repeated calls build up groups until delControl runs. getSearch processes them in the
        ' order they were added.
        aryInput.Add(datInput)

    End Sub

    '==============================================================================
    '機能      :検索SQL取得
    '
    '引数      :ctl               :使用コントロールが配置されている画面
    '           
    '
    '返り値    :True  ：入力あり
    '           False ：入力なし
    '
    '機能説明  :
    '           
    '
    '備考      :
    '==============================================================================
    Public Function getSearch(ByVal ctl As Control) As Boolean

        ' Returns True when at least one item's check control was found checked. Each result goes
        ' into one datSearchOutput, so conditions from all groups end up together.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "getSearch", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "検索処理 START")

        Dim ctlInput As Control
        Dim retOut As datSearchOutput
        Dim retBlnRet As Boolean = False

        Try
            retOut = New datSearchOutput

            For cnt As Integer = 0 To aryInput.Count - 1
                For Each cliInput As datSearchInput In aryInput.Item(cnt)
                    ctlInput = findControl(ctl, cliInput.CheckControl)
                    ' An item counts only if its check control is a checked BT_CheckBox or a
                    ' checked RadioButton. A control that is not found is Nothing, and TypeOf
                    ' Nothing is False, so that item falls to Continue For like an unchecked one.
                    If ctlInput IsNot Nothing AndAlso TypeOf ctlInput Is BT_CheckBox AndAlso CType(ctlInput, CheckBox).Checked Then
                    ElseIf TypeOf ctlInput Is RadioButton AndAlso CType(ctlInput, RadioButton).Checked Then
                    Else
                        'チェックコントロールが存在しない場合は何もしない
                        Continue For
                    End If

                    'Checkコントロールが存在するする場合

                    Select Case cliInput.SearchType
                        Case ENUM_SEARCH_TYPE.NORNAL
                            retOut = Search_Normal(ctl, cliInput, retOut)
                        Case ENUM_SEARCH_TYPE.RANGE
                            retOut = Search_Range(ctl, cliInput, retOut)
                        Case ENUM_SEARCH_TYPE.AMBIGUOUS
                            retOut = Search_Like(ctl, cliInput, retOut, ENUM_SEARCH_TYPE.AMBIGUOUS)

                        Case ENUM_SEARCH_TYPE.PATIENT_NM
                            ' cliInput.SearchType is PATIENT_NM here, so Search_Like takes its
                            ' first-column null test.
                            retOut = Search_Like(ctl, cliInput, retOut, cliInput.SearchType)

                        Case ENUM_SEARCH_TYPE.EXISTS_MNGITEM_CD

                            retOut = Search_ExistsMngItemCd(ctl, cliInput, retOut)

                    End Select

                    ' This is set even when the builder added nothing, for example
                    ' EXISTS_MNGITEM_CD with an empty input. True means "a search item was
                    ' checked", not "a condition exists".
                    retBlnRet = True

                Next

                ' The same accumulating object is reassigned after each group. If aryInput is
                ' empty this line never runs and datOutPut keeps its earlier value.
                datOutPut = retOut


            Next

            Return retBlnRet

        Catch ex As Exception
            Throw

        Finally
            ' Clears only the local variable. datOutPut still refers to the built object.
            retOut = Nothing

        End Try

    End Function

    '==============================================================================
    '機能      :検索SQL取得
    '
    '引数      :pTableCd          :検索対象テーブルコード
    '
    '返り値    :SQL条件文
    '
    '機能説明  :
    '           
    '
    '備考      :
    '==============================================================================
    Public Function getSqlWhere(Optional ByVal pTableCd As String = Nothing, Optional ByVal pWhere As Boolean = False) As String

        ' Joins the Where text of the stored entries, in the order they were added. With pTableCd
        ' set, only entries of that table code take part; with Nothing, all entries do.
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "getSqlWhere", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "SQL条件文取得 START")

        Dim retSQL As String = Nothing

        Try
            For Each dbP As datSearchOutput.clsDbParam In datOutPut.DbParam

                ' When pTableCd is Nothing the second test is False, so no entry is skipped.
                If dbP.TableCd <> pTableCd AndAlso pTableCd IsNot Nothing Then Continue For

                ' Entries with no text are skipped. These include the second bound of a range,
                ' which carries only a parameter.
                If String.IsNullOrEmpty(dbP.Where) Then
                    'Nothing

                Else
                    retSQL = retSQL & CST_SQL_AND & dbP.Where
                End If

            Next

            ' Without pWhere the result keeps its leading " AND ", so a caller can append it to an
            ' existing WHERE clause.
            If retSQL IsNot Nothing AndAlso retSQL.Length > 0 AndAlso pWhere Then
                ' Substring(4) drops " AND" but keeps the following space. For example, " AND A =
                ' @p AND B IS NULL" becomes " WHERE  A = @p AND B IS NULL".
                retSQL = CST_SQL_WHERE & retSQL.Substring(CST_SQL_AND.Length - 1)

            End If

            ' Returns Nothing when no entry has condition text.
            Return retSQL

        Catch ex As Exception
            Throw

        End Try

    End Function

    '==============================================================================
    '機能      :検索SQL命令用DBパラメータ取得
    '
    '引数      :db
    '          
    '
    '返り値    :
    '           
    '
    '機能説明  :
    '           
    '
    '備考      :
    '==============================================================================
    Public Sub setDbParam(ByVal db As clsDB, Optional ByVal pTableCd As String = Nothing)

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "setDbParam", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "DBパラメータ設定 START")


        Try
            ' Binds every stored entry that has a parameter name, using the same table filter as
            ' getSqlWhere. Null-test entries have no name and are skipped, while the Where-less
            ' second bound of a range is bound.
            For Each dbP As datSearchOutput.clsDbParam In datOutPut.DbParam

                If dbP.TableCd <> pTableCd AndAlso pTableCd IsNot Nothing Then Continue For

                If String.IsNullOrEmpty(dbP.ParamNm) Then
                    'Nothing

                Else
                    ' setParam declares the parameter with its type first, then setVal assigns the
                    ' value read from the control.
                    db.setParam(dbP.ParamNm, dbP.DbType)
                    db.setVal(dbP.ParamNm, dbP.Value)

                End If

            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

    Public Sub setDbParamDa(ByVal db As clsDB, Optional ByVal pTableCd As String = Nothing)

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "setDbParamDa", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "DBパラメータ設定 START")


        Try
            ' Same walk and filtering as setDbParam, but it calls clsDB's setParamDa and setValDa
            ' instead.
            For Each dbP As datSearchOutput.clsDbParam In datOutPut.DbParam

                If dbP.TableCd <> pTableCd AndAlso pTableCd IsNot Nothing Then Continue For

                If String.IsNullOrEmpty(dbP.ParamNm) Then
                    'Nothing

                Else
                    db.setParamDa(dbP.ParamNm, dbP.DbType)
                    db.setValDa(dbP.ParamNm, dbP.Value)

                End If

            Next

        Catch ex As Exception
            Throw

        End Try

    End Sub

#Region "privateメソッド"

#Region "検索処理"

    ''' <summary>
    ''' Builds an equality condition on one value control. An optional negation control turns it
    ''' into NOT = when filled, or into IS NOT NULL when the value is empty.
    ''' </summary>
    Private Function Search_Normal(ByVal ctl As Control, ByVal cliInput As datSearchInput, ByVal cliRet As datSearchOutput) As datSearchOutput

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "Search_Normal", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "標準検索 START")

        Dim clsInput As datSearchInput.clsLinkControls

        Dim ctlInput As Control = Nothing
        Dim ctlNot As Control = Nothing
        Dim WhereString As String = Nothing

        Try
            ' getLinkControl can give Nothing for cNOT. ctlNot then stays Nothing, and
            ' getValue(Nothing) returns Nothing, which means "not negated".
            clsInput = cliInput.getLinkControl(ENUM_SQL_CTYPE.cNOT)

            If clsInput IsNot Nothing Then
                ctlNot = findControl(ctl, clsInput.LinkControl)
            Else
                ctlNot = Nothing
            End If

            ' The cNORMAL link is read without a Nothing check, so every NORNAL item must register
            ' one.
            clsInput = cliInput.getLinkControl(ENUM_SQL_CTYPE.cNORMAL)
            ctlInput = findControl(ctl, clsInput.LinkControl)

            'チェックコントロールが存在しない場合は何もしない
            If Not chkCtlEmpty(ctlInput) Then

                ' chkCtlEmpty returns False for a control that is not found, so that case also
                ' comes here, with a parameter value of Nothing. A negation BT_CheckBox gives "-1"
                ' when checked and "0" when not, so ticking it picks NOT.
                Dim strNot As String = getValue(ctlNot)
                ' In VB, "= Nothing" on a String is also true for "". A missing or empty negation
                ' control, or "0", means equality; "1" or "-1" means NOT.
                If strNot = Nothing Then
                    WhereString = CST_WHERE_EQUAL
                ElseIf strNot = CStr(0) Then
                    WhereString = CST_WHERE_EQUAL
                ElseIf strNot = CStr(1) OrElse strNot = CStr(-1) Then
                    WhereString = CST_WHERE_NOT_EQUAL
                End If

                'Where文字列生成
                WhereString = getSqlWhere(WhereString, cliInput.ItemName, clsInput.getParamNm)

                ' The entry carries table code, condition, parameter name, type and value, in the
                ' order that getSqlWhere and setDbParam read them.
                cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, WhereString, clsInput.getParamNm, clsInput.DbType, getValue(ctlInput)))

            Else

                ' An empty value control searches for missing data instead. Negation turns IS NULL
                ' into IS NOT NULL.
                Dim strNot As String = getValue(ctlNot)
                If strNot = Nothing Then
                    WhereString = CST_WHERE_NULL
                ElseIf strNot = CStr(0) Then
                    WhereString = CST_WHERE_NULL
                ElseIf strNot = CStr(1) OrElse strNot = CStr(-1) Then
                    WhereString = CST_WHERE_NOT_NULL
                End If

                'Where文字列生成
                WhereString = getSqlWhere(WhereString, cliInput.ItemName, Nothing)

                ' With no parameter name, this entry adds only condition text, and setDbParam
                ' skips it.
                cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, WhereString, Nothing, Nothing, Nothing))
            End If

            Return cliRet

        Catch ex As Exception
            Throw

        Finally
            ' Clearing locals here does not affect cliRet, which the caller already holds.
            clsInput = Nothing
            ctlInput = Nothing
            ctlNot = Nothing
            WhereString = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Searches by management-item code, also matching codes registered as its copies through the
    ''' EXISTS template. An empty input adds nothing, unlike Search_Normal, which adds IS NULL.
    ''' </summary>
    Private Function Search_ExistsMngItemCd(ByVal ctl As Control, ByVal cliInput As datSearchInput, ByVal cliRet As datSearchOutput) As datSearchOutput

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "Search_ExistsMngItemCd", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "標準検索 START")

        Dim clsInput As datSearchInput.clsLinkControls

        Dim ctlInput As Control = Nothing
        Dim WhereString As String = Nothing

        Try
            ' The cExistsMngItemCd link must be registered, because its LinkControl is read
            ' without a Nothing check.
            clsInput = cliInput.getLinkControl(ENUM_SQL_CTYPE.cExistsMngItemCd)
            ctlInput = findControl(ctl, clsInput.LinkControl)

            'チェックコントロールが存在しない場合は何もしない
            If Not chkCtlEmpty(ctlInput) Then

                WhereString = CST_WHERE_EXISTS_MNGITEM_CD

                'Where文字列生成
                WhereString = getSqlWhere(WhereString, cliInput.ItemName, clsInput.getParamNm)

                cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, WhereString, clsInput.getParamNm, clsInput.DbType, getValue(ctlInput)))

            End If


            Return cliRet

        Catch ex As Exception
            Throw

        Finally
            clsInput = Nothing
            ctlInput = Nothing
            WhereString = Nothing

        End Try

    End Function

    Private Function Search_Range(ByVal ctl As Control, ByVal cliInput As datSearchInput, ByVal cliRet As datSearchOutput) As datSearchOutput

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "Search_Range", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "範囲検索 START")

        ' Index 0 is the From bound and index 1 is the To bound throughout.
        Dim clsInput(1) As datSearchInput.clsLinkControls
        Dim ctlInput(1) As Control
        Dim WhereString As String = Nothing
        Dim ctlCom As clsCom = Nothing
        Dim strRet() As String
        Dim strVal As String = Nothing

        Try
            ' Both cFROM and cTO links must exist, because both LinkControl values are read
            ' directly.
            clsInput(0) = cliInput.getLinkControl(ENUM_SQL_CTYPE.cFROM)
            clsInput(1) = cliInput.getLinkControl(ENUM_SQL_CTYPE.cTO)
            ctlInput(0) = findControl(ctl, clsInput(0).LinkControl)
            ctlInput(1) = findControl(ctl, clsInput(1).LinkControl)

            ' There are four cases: both filled gives a range, only From gives >=, only To gives
            ' <= (or < for dates), and neither gives IS NULL.
            If Not chkCtlEmpty(ctlInput(0)) Then
                If Not chkCtlEmpty(ctlInput(1)) Then

                    ctlCom = New clsCom

                    Try
                        ' The template is chosen from the From link's DbType only. The To link is
                        ' assumed to have the same type.
                        Select Case clsInput(0).DbType
                            Case clsDB.Enum_dbType.dbDateTime
                                WhereString = CST_WHERE_BETWEEN_DATE

                            Case Else
                                WhereString = CST_WHERE_BETWEEN
                        End Select

                        'Where文字列生成
                        WhereString = String.Format(WhereString, cliInput.ItemName, clsInput(0).getParamNm, clsInput(1).getParamNm)

                        '大小逆の場合入替
                        Select Case clsInput(0).DbType
                            ' Numeric bounds are put in order. From 50 and To 10 gives strRet =
                            ' {"10", "50"}, so BETWEEN still matches 10 to 50.
                            Case clsDB.Enum_dbType.dbInt, clsDB.Enum_dbType.dbNumeric
                                strRet = {getValue(ctlInput(0)), getValue(ctlInput(1))}
                                If CDbl(strRet(0)) > CDbl(strRet(1)) Then
                                    strRet = {getValue(ctlInput(1)), getValue(ctlInput(0))}
                                End If
                            Case Else

                                ' Other types take the pair returned by clsCom.getFromToValue. For
                                ' dates, the upper value moves one day later to fit
                                ' CST_WHERE_BETWEEN_DATE.
                                strRet = ctlCom.getFromToValue(getValue(ctlInput(0)), getValue(ctlInput(1)))
                                If clsInput(0).DbType = clsDB.Enum_dbType.dbDateTime AndAlso IsDate(strRet(1)) Then
                                    strRet(1) = DateAdd(DateInterval.Day, 1, CDate(strRet(1)))
                                End If
                        End Select

                        ' Only the first entry carries the condition. The second carries just the
                        ' To parameter, so getSqlWhere emits the condition once and setDbParam
                        ' binds both names.
                        cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, WhereString, clsInput(0).getParamNm, clsInput(0).DbType, strRet(0)))
                        cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, Nothing, clsInput(1).getParamNm, clsInput(1).DbType, strRet(1)))

                    Catch ex As Exception
                        Throw

                    Finally
                        ctlCom = Nothing

                    End Try

                Else
                    ' Only From is filled, giving an open upper end: column >= From parameter.
                    With clsInput(0)
                        'Where文字列生成
                        WhereString = String.Format(CST_WHERE_G_EQUAL, cliInput.ItemName, .getParamNm)

                        cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, WhereString, .getParamNm, .DbType, getValue(ctlInput(0))))
                    End With
                End If

            Else
                If Not chkCtlEmpty(ctlInput(1)) Then
                    With clsInput(1)


                        ' Only To is filled. A DbDateTime bound uses < with To plus one day, so a
                        ' To of day D keeps every row before day D+1. Other types use <=.
                        Select Case .DbType
                            Case clsDB.Enum_dbType.dbDateTime
                                WhereString = CST_WHERE_LESSSR
                            Case Else
                                WhereString = CST_WHERE_L_EQUAL
                        End Select
                        'Where文字列生成
                        WhereString = String.Format(WhereString, cliInput.ItemName, .getParamNm)
                        strVal = getValue(ctlInput(1))
                        If .DbType = clsDB.Enum_dbType.dbDateTime AndAlso IsDate(strVal) Then
                            strVal = DateAdd(DateInterval.Day, 1, CDate(strVal))
                        End If
                        cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, WhereString, .getParamNm, .DbType, strVal))
                    End With
                Else
                    ' Both bounds are empty, so the search is for rows where the column is NULL,
                    ' with no parameter.
                    WhereString = String.Format(CST_WHERE_NULL, cliInput.ItemName)
                    cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, WhereString, Nothing, Nothing, Nothing))

                End If
            End If

            Return cliRet

        Catch ex As Exception
            Throw

        Finally
            WhereString = Nothing
            strVal = Nothing
            clsInput = Nothing
            ctlInput = Nothing

        End Try

    End Function

    ''' <summary>
    ''' Builds an exact or LIKE match. The match mode comes from the cLIKE control, and the value
    ''' comes from the cNORMAL control.
    ''' </summary>
    Private Function Search_Like(ByVal ctl As Control, ByVal cliInput As datSearchInput, ByVal cliRet As datSearchOutput, Optional ByVal SearchType As ENUM_SEARCH_TYPE = ENUM_SEARCH_TYPE.AMBIGUOUS) As datSearchOutput

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "Search_Like", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "Like検索 START")

        Dim clsInput As datSearchInput.clsLinkControls

        Dim ctlTarget As Control = Nothing
        Dim ctlInput As Control = Nothing
        Dim WhereString As String = Nothing
        Dim strVal As String = Nothing

        Try
            '検索対象コントロール取得
            clsInput = cliInput.getLinkControl(ENUM_SQL_CTYPE.cLIKE)
            ' For a BT_Like control, getValue returns MatchingCriteria, which gives the mode
            ' strings tested below.
            ctlInput = findControl(ctl, clsInput.LinkControl)

            ' clsInput is replaced here. From now on, the parameter name and DbType come from the
            ' cNORMAL link, not from cLIKE.
            clsInput = cliInput.getLinkControl(ENUM_SQL_CTYPE.cNORMAL)
            ctlTarget = findControl(ctl, clsInput.LinkControl)

            'チェックコントロールが存在しない場合は何もしない
            If Not chkCtlEmpty(ctlTarget) Then

                strVal = getValue(ctlTarget)

                Dim strLike As String = getValue(ctlInput)
                ' Modes: "0" and "4" mean exact, "1" means starts with, "2" means ends with and
                ' "3" means contains. For example, "abc" with mode "3" is bound as "%abc%", and
                ' the wildcards go into the value, not the SQL text.
                If strLike = CStr(0) Then
                    WhereString = CST_WHERE_EQUAL
                ElseIf strLike = CStr(1) Then
                    WhereString = CST_WHERE_LIKE
                    strVal = strVal & CST_WILDCARD
                ElseIf strLike = CStr(2) Then
                    WhereString = CST_WHERE_LIKE
                    strVal = CST_WILDCARD & strVal
                ElseIf strLike = CStr(3) Then
                    WhereString = CST_WHERE_LIKE
                    strVal = CST_WILDCARD & strVal & CST_WILDCARD
                ElseIf strLike = CStr(4) Then
                    WhereString = CST_WHERE_EQUAL
                End If

                'Where文字列生成
                WhereString = getSqlWhere(WhereString, cliInput.ItemName, clsInput.getParamNm)

                cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, WhereString, clsInput.getParamNm, clsInput.DbType, strVal))

            Else
                Select Case SearchType
                    Case ENUM_SEARCH_TYPE.PATIENT_NM
                        ' For PATIENT_NM only the part of ItemName before the first separator is
                        ' tested for NULL. A filled value still searches every listed column.
                        WhereString = getSqlWhere(CST_WHERE_NULL, Split(cliInput.ItemName, CST_SEPARATOR, 2, CompareMethod.Text)(0), Nothing)
                    Case Else
                        WhereString = getSqlWhere(CST_WHERE_NULL, cliInput.ItemName, Nothing)
                End Select

                'Where文字列生成
                cliRet.AddDBParam(New datSearchOutput.clsDbParam(cliInput.TableCd, WhereString, Nothing, Nothing, Nothing))

            End If

            Return cliRet

        Catch ex As Exception
            Throw

        Finally
            WhereString = Nothing
            strVal = Nothing
            clsInput = Nothing
            ctlTarget = Nothing
            ctlInput = Nothing

        End Try

    End Function

#End Region

    ''' <summary>
    ''' Returns Nothing for a Nothing or empty name (String = Nothing is also true for "").
    ''' Otherwise it returns the first control of that name found anywhere under ctl.
    ''' </summary>
    Private Function findControl(ByVal ctl As Control, ByVal ctlName As String) As Control

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "findControl", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "コントロール名よりコントロールを取得 START")

        Dim retCtl() As Control

        Try
            If ctlName = Nothing Then
                Return Nothing
            End If

            ' The True argument searches all nested child controls. With duplicate names, the
            ' first one returned wins.
            retCtl = ctl.Controls.Find(ctlName, True)

            If retCtl.Length > 0 Then
                Return retCtl(0)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw

        Finally
            retCtl = Nothing

        End Try

    End Function

    ''' <summary>
    ''' True means "no input". A control that is not found returns False, so callers treat it as
    ''' filled.
    ''' </summary>
    Private Function chkCtlEmpty(ByRef ctlInput As Control) As Boolean

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "chkCtlEmpty", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "コントロール未入力判定 START")

        Try
            If ctlInput Is Nothing Then
                Return False
            End If

            ' Select Case True takes the first matching TypeOf test, so the order of these cases
            ' decides how a control is handled.
            Select Case True
                Case TypeOf ctlInput Is BT_Date
                    ' An empty BT_Date holds Date.MinValue rather than Nothing.
                    Return CType(ctlInput, BT_Date).DateValue.Equals(Date.MinValue)

                Case TypeOf ctlInput Is BT_MultiComboBox
                    With CType(ctlInput, BT_MultiComboBox)
                        ' A combo counts as empty only when it has neither a selected value nor
                        ' typed text.
                        Return (.SelectedValue Is Nothing AndAlso String.IsNullOrEmpty(.Text))
                    End With

                Case TypeOf ctlInput Is BT_Mask
                    Return CType(ctlInput, BT_Mask).IsNullOrEmpty

                Case Else
                    Return String.IsNullOrEmpty(ctlInput.Text)

            End Select

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' Returns each control's value as a String, with Nothing meaning empty. Numeric and selected
    ''' values are converted implicitly on return.
    ''' </summary>
    Private Function getValue(ByVal ctlInput As Control) As String

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "getValue", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "コントロール値取得 START")

        Try
            If ctlInput Is Nothing Then
                Return Nothing
            End If

            Select Case True
                ' "-1" and "0" match the negation test in Search_Normal, where -1 (or 1) means
                ' NOT.
                Case TypeOf ctlInput Is BT_CheckBox
                    With CType(ctlInput, CheckBox)
                        Dim bCheck As Boolean = .Checked
                        If bCheck Then
                            'チェック時パラメータ(Toggle時)
                            Return CStr(-1)
                        Else
                            'アンチェック時パラメータ(Toggle時)
                            Return CStr(0)
                        End If
                    End With

                Case TypeOf ctlInput Is BT_Date
                    With CType(ctlInput, BT_Date)
                        Select Case True
                            ' The MinValue check comes first, so an empty date never gets
                            ' formatted.
                            Case .DateValue.Equals(Date.MinValue)                              'Null
                                Return Nothing
                            Case (.DateStyle = BT_Date.Enum_DateStyle.Mon_Style)   '年月日(月日のみ)
                                ' In .NET custom formats, "/" is replaced by the current culture's
                                ' date separator. Mon_Style gives month and day only, with no
                                ' year.
                                Return .DateValue.ToString("MM/dd")
                            Case Else                                       '年月日
                                Return .DateValue.ToString("yyyy/MM/dd")
                        End Select
                    End With

                Case TypeOf ctlInput Is BT_MultiComboBox
                    With CType(ctlInput, BT_MultiComboBox)
                        'テキスト検索の場合表示メンバを返す
                        If .DropDownStyle = ComboBoxStyle.DropDown _
                        AndAlso Not String.IsNullOrEmpty(.LinkControl) _
                        AndAlso Not String.IsNullOrEmpty(.DisplayMemberEx) _
                        AndAlso .DisplayMember = .ValueMember Then
                            ' An editable combo whose display and value members are the same is
                            ' searched by the text the user typed. All other cases use
                            ' SelectedValue.
                            Return .Text
                        End If
                        Return .SelectedValue
                    End With

                Case TypeOf ctlInput Is BT_Like
                    Return CType(ctlInput, BT_Like).MatchingCriteria

                Case TypeOf ctlInput Is BT_Mask
                    Dim objMask As BT_Mask = CType(ctlInput, BT_Mask)
                    Select Case True
                        Case objMask.IsNullOrEmpty()
                            Return Nothing
                        Case Else
                            Return objMask.Text
                    End Select
                Case TypeOf ctlInput Is BT_NumericUpDown
                    Dim objNo As BT_NumericUpDown = CType(ctlInput, BT_NumericUpDown)
                    Select Case True
                        Case String.IsNullOrEmpty(objNo.Text)
                            Return Nothing
                        Case Else
                            ' Returns Value (a Decimal), converted to String on return. An empty
                            ' Text gives Nothing instead of the control's current number.
                            Return objNo.Value
                    End Select
                Case TypeOf ctlInput Is BT_Number
                    Dim objNo As BT_Number = CType(ctlInput, BT_Number)
                    Select Case True
                        Case String.IsNullOrEmpty(objNo.Text)
                            Return Nothing
                        Case Else
                            ' DblValue is converted to String on return. Search_Range's CDbl
                            ' comparison reads it back as a number.
                            Return objNo.DblValue
                    End Select
                Case Else
                    Return ctlInput.Text

            End Select

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' Fills Format for one column, or for each column listed in ColName, and places PrmName in {1}
    ''' onward. A Nothing argument reaches PrmName as Nothing and marks a null test.
    ''' </summary>
    Private Function getSqlWhere(ByVal Format As String, ByVal ColName As String, ByVal ParamArray PrmName() As String) As String

        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "getSqlWhere", _
                        CST_LOG_PRODUCT, CST_LOG_CLASS, "SQL条件文生成 START")

        Dim strRet As String = Nothing              '戻り値
        Dim strCol As String                        '対象カラム名

        Dim colAry() As String                      '対象カラム名セパレータ分割用

        Try
            ' For example, ColName "A/SEPARATOR/B" with "{0} = {1}" and "@p" gives "( A = @p OR B
            ' = @p )". With CST_WHERE_NULL and no parameters it gives "( A IS NULL AND B IS NULL
            ' )".
            If ColName.IndexOf(CST_SEPARATOR) >= 0 Then
                colAry = Split(ColName, CST_SEPARATOR, -1, CompareMethod.Text)
                For cnt As Integer = 0 To colAry.Length - 1
                    strCol = colAry(cnt)
                    If PrmName Is Nothing Then
                        strRet = strRet & CST_SQL_AND & String.Format(Format, strCol)
                    Else
                        ' The cases pass up to five parameter names as separate format arguments
                        ' for {1} to {5}.
                        Select Case PrmName.Length - 1
                            Case 0
                                strRet = strRet & CST_SQL_OR & String.Format(Format, strCol, PrmName(0))
                            Case 1
                                strRet = strRet & CST_SQL_OR & String.Format(Format, strCol, PrmName(0), PrmName(1))
                            Case 2
                                strRet = strRet & CST_SQL_OR & String.Format(Format, strCol, PrmName(0), PrmName(1), PrmName(2))
                            Case 3
                                strRet = strRet & CST_SQL_OR & String.Format(Format, strCol, PrmName(0), PrmName(1), PrmName(2), PrmName(3))
                            Case 4
                                strRet = strRet & CST_SQL_OR & String.Format(Format, strCol, PrmName(0), PrmName(1), PrmName(2), PrmName(3), PrmName(4))
                            Case Else
                                strRet = strRet & CST_SQL_OR & String.Format(Format, strCol, PrmName)
                        End Select
                    End If
                Next

                ' Each piece is built with its connector in front, so the first " OR " (4
                ' characters) or " AND " (5 characters) is cut off before wrapping.
                If PrmName IsNot Nothing Then
                    strRet = String.Format(CST_PARENTHESES, strRet.Substring(CST_SQL_OR.Length))
                Else
                    strRet = String.Format(CST_PARENTHESES, strRet.Substring(CST_SQL_AND.Length))
                End If
            Else
                If PrmName Is Nothing Then
                    ' PrmName is Nothing here, so only {0} in Format is filled.
                    strRet = String.Format(Format, ColName, PrmName)
                Else

                    Select Case PrmName.Length - 1
                        Case 0
                            strRet = String.Format(Format, ColName, PrmName(0))
                        Case 1
                            strRet = String.Format(Format, ColName, PrmName(0), PrmName(1))
                        Case 2
                            strRet = String.Format(Format, ColName, PrmName(0), PrmName(1), PrmName(2))
                        Case 3
                            strRet = String.Format(Format, ColName, PrmName(0), PrmName(1), PrmName(2), PrmName(3))
                        Case 4
                            strRet = String.Format(Format, ColName, PrmName(0), PrmName(1), PrmName(2), PrmName(3), PrmName(4))
                        Case Else
                            strRet = String.Format(Format, ColName, PrmName)
                    End Select

                End If
            End If

            Return strRet

        Catch ex As Exception
            Throw

        Finally
            ' Setting strRet in Finally does not change the value already being returned.
            strRet = Nothing

        End Try

    End Function
#End Region

End Class
