''' <summary>
''' Builds one datLTI_MNGITEMINFO_IMP record from a definition row and then validates it. Each field
''' in the LTI_MngItem table takes its stored default, or, when the field's flag column is set, a
''' value from the CSV record in CSVFILEREC, from a rowHSP_CH row or from a basic-info row. Defaults
''' and source choices come from public parameterless Func methods that execFuncValue and execFunc
''' find by name through reflection; these read the shared CurrentItems and definition row instead
''' of taking arguments. The Sel methods chain through the NextFunc_* lists down to a column name,
''' and failures are reported in a ByRef clsError.
''' </summary>
Public Class clsLTM_MNGITEM_DEFINITION
    Implements IDisposable

#Region " IDisposable Support "
    Protected disposed As Boolean = False
    ''' <summary>
    ''' The branch for the first call is empty, so the method only sets disposed; a second call
    ''' changes nothing.
    ''' </summary>
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' Stops the runtime from running a finalizer for this instance, which only matters if a
        ' derived class declares one.
        GC.SuppressFinalize(Me)
    End Sub
#End Region '"IDisposable サポート

#Region "Immutable fields"
    ''' <summary>
    ''' These strings are the names execFunc and execFuncValue pass to Type.GetMethod, so each must
    ''' match a public parameterless method of this class exactly. If a Func method is renamed
    ''' without its constant, GetMethod returns Nothing and the reflective call fails at run time,
    ''' not at compile time.
    ''' </summary>
    Public Const C_FUNC_GET_DEFDIV As String = "FuncGetDefDiv"
    Public Const C_FUNC_GET_DEFDATE As String = "FuncGetDefDate"
    Public Const C_FUNC_GET_STAFF_CD As String = "FuncGetStaffCd"
    Public Const C_FUNC_GET_KEEPLCT_CD As String = "FuncGetKeepLctCd"
    Public Const C_FUNC_GET_MNGSTATUS_CD As String = "FuncGetMngStatusCd"

    ''' <summary>
    ''' The Sel names resolve to methods returning a clsNextFunc and are run through execFunc; the
    ''' Get names above return strings and are run through execFuncValue.
    ''' </summary>
    Public Const C_FUNC_SEL_DIV_TITLE As String = "FuncSelDivTitle"
    Public Const C_FUNC_SEL_UNIT_CD As String = "FuncSelUnitCd"
    Public Const C_FUNC_SEL_TEXTFLAG As String = "FuncSelTextFlag"
    Public Const C_FUNC_SEL_CMB As String = "FuncSelCmb"
    Public Const C_FUNC_SEL_HSP_DATE As String = "FuncSelHspDate"
    Public Const C_FUNC_SEL_CH_DATE As String = "FuncSelChDate"
    Public Const C_FUNC_SEL_TEXT As String = "FuncSelText"

    ''' <summary>
    ''' Compared with the DATA_TYPE entry of the CSV record in checkAvailableItem and
    ''' GetCsvItemName; data type C switches BYOREKI_NO and DOCTOR_CD to their TO_DEPT_ columns.
    ''' </summary>
    Private Const CST_DATA_TYPE_A As String = "A"
    Private Const CST_DATA_TYPE_B As String = "B"
    Private Const CST_DATA_TYPE_C As String = "C"
    ''' <summary>
    ''' Builds every error MESSAGE written to clsError below from an error code and fill-in strings.
    ''' </summary>
    Protected cliClsMsg As New TELREMEX.clsMsg

#End Region

#Region "private field"
    ''' <summary>
    ''' Returned by FuncGetStaffCd as the staff code when the stored default is "0".
    ''' </summary>
    Private UserID As String
    ''' <summary>
    ''' The definition row being processed. Every Func method and GetCsvItemName read it, so the
    ''' getMngItemInfo methods store it before their loops, and it must be set before any of those
    ''' methods is called directly.
    ''' </summary>
    Private rowLTM_MNGITEM_DEFINITION As DataRow
    ''' <summary>
    ''' Stored by getMngItemInfo_FromDefinition together with its rowHSP_CH parameter; the lookups
    ''' in that method read the parameter itself.
    ''' </summary>
    Private rowLORRIRIA_HSP_CH As DataRow

    ''' <summary>
    ''' Created on demand by the getMngItemInfo methods when no helper was supplied through the
    ''' properties below; FuncGetKeepLctCd, FuncGetMngStatusCd and the status checks call them.
    ''' </summary>
    Private cliLTM_MNGITEMMNGSTATUS As clsLTM_MNGITEMMNGSTATUS
    Private cliLTM_MNGITEMKEEPLCT As clsLTM_MNGITEMKEEPLCT

    ''' <summary>
    ''' Fix values handed to the default lookups in FuncGetMngStatusCd and FuncGetKeepLctCd. Only
    ''' getMngItemInfo_FromDefinition and its _basic variant assign them, so other callers see the
    ''' values last stored or the enum defaults.
    ''' </summary>
    Private EnumMngItemStat_Fix3 As TELREMEX.clsConst.Enum_MngItemStat_Fix3
    Private EnumMngItemKeepLct_Fix2 As TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2
    ''' <summary>
    ''' The current CSV record, keyed by column name. When it is Nothing, the CSV step is skipped
    ''' and flagged fields fall back to the other sources.
    ''' </summary>
    Private htCsvFileRec As Hashtable

    ''' <summary>
    ''' Each clsFunc pairs a method name with the list of follow-on choices its method picks from;
    ''' the Get steps produce a value directly and have no list.
    ''' </summary>
    Public Get_DefDiv As New clsFunc(C_FUNC_GET_DEFDIV, Nothing)
    Public Get_DefDate As New clsFunc(C_FUNC_GET_DEFDATE, Nothing)
    Public Get_Staff_Cd As New clsFunc(C_FUNC_GET_STAFF_CD, Nothing)
    Public Get_KeepLct_Cd As New clsFunc(C_FUNC_GET_KEEPLCT_CD, Nothing)
    Public Get_MngStatus_Cd As New clsFunc(C_FUNC_GET_MNGSTATUS_CD, Nothing)
    Public Sel_Div_Title As New clsFunc(C_FUNC_SEL_DIV_TITLE, NextFunc_Div_Title)
    Public Sel_Unit_Cd As New clsFunc(C_FUNC_SEL_UNIT_CD, NextFunc_Unit_Cd)
    Public Sel_TextFlag As New clsFunc(C_FUNC_SEL_TEXTFLAG, NextFunc_TextFlag)
    Public Sel_Cmb As New clsFunc(C_FUNC_SEL_CMB, NextFunc_Cmb)
    Public Sel_Hsp_Date As New clsFunc(C_FUNC_SEL_HSP_DATE, NextFunc_Hsp_Date)
    Public Sel_Ch_Date As New clsFunc(C_FUNC_SEL_CH_DATE, NextFunc_Ch_Date)
    Public Sel_Text As New clsFunc(C_FUNC_SEL_TEXT, NextFunc_Text)

    ''' <summary>
    ''' Decision table for FuncSelDivTitle. Selector 0 (title empty) ends the chain with an empty
    ''' column name. Selector -1 (title present) continues to Sel_TextFlag; the -1 comes from
    ''' converting True to Integer.
    ''' </summary>
    Public NextFunc_Div_Title As New List(Of clsNextFunc) From {
        New clsNextFunc(0, Nothing, String.Empty),
        New clsNextFunc(-1, Sel_TextFlag, Nothing)}
    ''' <summary>
    ''' Read by FuncSelUnitCd against UNIT_CD. Codes 2 and 1 continue to Sel_Hsp_Date and 0
    ''' continues to Sel_Ch_Date. Any other code has no entry, so the chain yields Nothing and the
    ''' caller reports E0016.
    ''' </summary>
    Public NextFunc_Unit_Cd As New List(Of clsNextFunc) From {
        New clsNextFunc(2, Sel_Hsp_Date, Nothing),
        New clsNextFunc(1, Sel_Hsp_Date, Nothing),
        New clsNextFunc(0, Sel_Ch_Date, Nothing)}
    ''' <summary>
    ''' Read by FuncSelTextFlag against the item's text-flag column: 0 leads to Sel_Cmb, 1 to
    ''' Sel_Text and 2 to Sel_Unit_Cd.
    ''' </summary>
    Public NextFunc_TextFlag As New List(Of clsNextFunc) From {
        New clsNextFunc(0, Sel_Cmb, Nothing),
        New clsNextFunc(1, Sel_Text, Nothing),
        New clsNextFunc(2, Sel_Unit_Cd, Nothing)}
    ''' <summary>
    ''' The remaining lists end the chain. Each entry has no further step and names the rowHSP_CH
    ''' column to read: DEPT_CD for combo code 0, HSP_DT or OUT_HSP_DT for 0 or 1 at the Hsp date
    ''' step, START_DT or END_DT for 0 or 1 at the CH date step, and BYOREKI_NO for text code 0.
    ''' </summary>
    Public NextFunc_Cmb As New List(Of clsNextFunc) From {
        New clsNextFunc(0, Nothing, "DEPT_CD")}
    Public NextFunc_Hsp_Date As New List(Of clsNextFunc) From {
        New clsNextFunc(0, Nothing, "HSP_DT"),
        New clsNextFunc(1, Nothing, "OUT_HSP_DT")}
    Public NextFunc_Ch_Date As New List(Of clsNextFunc) From {
        New clsNextFunc(0, Nothing, "START_DT"),
        New clsNextFunc(1, Nothing, "END_DT")}
    Public NextFunc_Text As New List(Of clsNextFunc) From {
        New clsNextFunc(0, Nothing, "BYOREKI_NO")}

    ''' <summary>
    ''' Field table, walked in this order by the getMngItemInfo methods. Each entry gives the name
    ''' used in error messages, the column name twice (as output and as definition column), the flag
    ''' column that chooses between default and lookup, the text-flag and title columns of the
    ''' division fields, the Get step for the default, the Sel step that starts the lookup chain,
    ''' and a direct rowHSP_CH column. KEEPLCT_CD and MNGSTATUS_CD have no flag column, so they
    ''' always take their default.
    ''' </summary>
    Public LTI_MngItem As New List(Of clsItems) From {
        New clsItems("病歴番号", "BYOREKI_NO", "BYOREKI_NO", "BYOREKI_FLG", Nothing, Nothing, Nothing, Nothing, "BYOREKI_NO"),
        New clsItems("区分１コード", "DIV1_CD", "DIV1_CD", "DIV1_FLG", "DIV1TEXT_FLG", "DIV1TITLE", Get_DefDiv, Sel_Div_Title, Nothing),
        New clsItems("区分２コード", "DIV2_CD", "DIV2_CD", "DIV2_FLG", "DIV2TEXT_FLG", "DIV2TITLE", Get_DefDiv, Sel_Div_Title, Nothing),
        New clsItems("初回受領日", "FIRSTRECEIVING_DT", "FIRSTRECEIVING_DT", "FIRSTRECEIVING_FLG", Nothing, Nothing, Get_DefDate, Sel_Unit_Cd, Nothing),
        New clsItems("受領者コード", "RECIPIENT_CD", "RECIPIENT_CD", "RECIPIENT_FLG", Nothing, Nothing, Get_Staff_Cd, Nothing, Nothing),
        New clsItems("保管場所コード", "KEEPLCT_CD", "KEEPLCT_CD", Nothing, Nothing, Nothing, Get_KeepLct_Cd, Nothing, Nothing),
        New clsItems("管理状況コード", "MNGSTATUS_CD", "MNGSTATUS_CD", Nothing, Nothing, Nothing, Get_MngStatus_Cd, Nothing, Nothing),
        New clsItems("備考", "REMARKS", "REMARKS", "REMARKS_FLG", Nothing, Nothing, Nothing, Nothing, Nothing),
        New clsItems("日付１", "DATE1", "DATE1", "DATE1_FLG", Nothing, Nothing, Get_DefDate, Sel_Unit_Cd, Nothing),
        New clsItems("日付２", "DATE2", "DATE2", "DATE2_FLG", Nothing, Nothing, Get_DefDate, Sel_Unit_Cd, Nothing),
        New clsItems("医師コード", "DOCTOR_CD", "DOCTOR_CD", "DOCTOR_FLG", Nothing, Nothing, Get_Staff_Cd, Nothing, "DOCTOR_CD"),
        New clsItems("管理物コンボ１", "MNGITEMCMB1", "MNGITEMCMB1", "MNGITEMCMB1_FLG", Nothing, Nothing, Nothing, Sel_Cmb, Nothing),
        New clsItems("管理物コンボ２", "MNGITEMCMB2", "MNGITEMCMB2", "MNGITEMCMB2_FLG", Nothing, Nothing, Nothing, Sel_Cmb, Nothing),
        New clsItems("管理物テキスト１", "MNGITEMTEXT1", "MNGITEMTEXT1", "MNGITEMTEXT1_FLG", Nothing, Nothing, Nothing, Nothing, Nothing),
        New clsItems("管理物テキスト２", "MNGITEMTEXT2", "MNGITEMTEXT2", "MNGITEMTEXT2_FLG", Nothing, Nothing, Nothing, Nothing, Nothing),
        New clsItems("管理物チェック１", "MNGITEMCHK1", "MNGITEMCHK1", "MNGITEMCHK1_FLG", Nothing, Nothing, Nothing, Nothing, Nothing),
        New clsItems("管理物チェック２", "MNGITEMCHK2", "MNGITEMCHK2", "MNGITEMCHK2_FLG", Nothing, Nothing, Nothing, Nothing, Nothing),
        New clsItems("管理物チェック３", "MNGITEMCHK3", "MNGITEMCHK3", "MNGITEMCHK3_FLG", Nothing, Nothing, Nothing, Nothing, Nothing),
        New clsItems("管理物チェック４", "MNGITEMCHK4", "MNGITEMCHK4", "MNGITEMCHK4_FLG", Nothing, Nothing, Nothing, Nothing, Nothing)}
    ''' <summary>
    ''' Same entry layout as LTI_MngItem for a subset of fields, starting with MNGSTATUS_CD. Its
    ''' division entries carry no Get_DefDiv step, so their default path copies the stored text
    ''' directly.
    ''' </summary>
    Public QUAVOTEC_BasicInfo As New List(Of clsItems) From {
        New clsItems("管理状況コード", "MNGSTATUS_CD", "MNGSTATUS_CD", Nothing, Nothing, Nothing, Get_MngStatus_Cd, Nothing, Nothing),
        New clsItems("病歴番号", "BYOREKI_NO", "BYOREKI_NO", "BYOREKI_FLG", Nothing, Nothing, Nothing, Nothing, "BYOREKI_NO"),
        New clsItems("初回受領日", "FIRSTRECEIVING_DT", "FIRSTRECEIVING_DT", "FIRSTRECEIVING_FLG", Nothing, Nothing, Get_DefDate, Sel_Unit_Cd, Nothing),
        New clsItems("備考", "REMARKS", "REMARKS", "REMARKS_FLG", Nothing, Nothing, Nothing, Nothing, Nothing),
        New clsItems("区分１コード", "DIV1_CD", "DIV1_CD", "DIV1_FLG", "DIV1TEXT_FLG", "DIV1TITLE", Nothing, Sel_Div_Title, Nothing),
        New clsItems("区分２コード", "DIV2_CD", "DIV2_CD", "DIV2_FLG", "DIV2TEXT_FLG", "DIV2TITLE", Nothing, Sel_Div_Title, Nothing)}

    ''' <summary>
    ''' CSV columns that checkAvailableItem accepts, chosen by data type and import method; a name
    ''' outside the chosen list makes the CSV value be ignored for that field.
    ''' </summary>
    Private lstAvailableItem_A As New List(Of String) From {"DEPT_CD", "HSP_DT", "BYOREKI_NO"}
    Private lstAvailableItem_B As New List(Of String) From {"DEPT_CD", "OUT_HSP_DT", "DOCTOR_CD", "BYOREKI_NO"}
    Private lstAvailableItem_3A As New List(Of String) From {"HSP_DT", "DEPT_CD", "DOCTOR_CD", "BYOREKI_NO"}
    Private lstAvailableItem_3C As New List(Of String) From {"HSP_DT", "DEPT_CD", "BYOREKI_NO", "TO_DEPT_DOCTOR_CD", "TO_DEPT_BYOREKI_NO"}

    Private _CurrentItems As clsItems

#End Region

#Region "property"
    ''' <summary>
    ''' The field being processed. The Func methods take no parameters and read their column names
    ''' from here, so it must point at the right entry before execFunc, execFuncValue or
    ''' GetCsvItemName is called.
    ''' </summary>
    Public Property CurrentItems() As clsItems
        Get
            Return _CurrentItems
        End Get
        Set(ByVal value As clsItems)
            _CurrentItems = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before getMngItemInfo_FromDefinition or its _basic variant if CSV values are to
    ''' be used; it stays in place for later calls until it is replaced.
    ''' </summary>
    Public Property CSVFILEREC() As Hashtable
        Get
            Return htCsvFileRec
        End Get
        Set(ByVal value As Hashtable)
            htCsvFileRec = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this lets a caller share a helper it already holds; otherwise the getMngItemInfo
    ''' methods create one.
    ''' </summary>
    Public Property CLS_MNGITEMMNGSTATUS() As clsLTM_MNGITEMMNGSTATUS
        Get
            Return cliLTM_MNGITEMMNGSTATUS
        End Get
        Set(ByVal value As clsLTM_MNGITEMMNGSTATUS)
            cliLTM_MNGITEMMNGSTATUS = value
        End Set
    End Property


    Public Property CLS_MNGITEMKEEPLCT() As clsLTM_MNGITEMKEEPLCT
        Get
            Return cliLTM_MNGITEMKEEPLCT
        End Get
        Set(ByVal value As clsLTM_MNGITEMKEEPLCT)
            cliLTM_MNGITEMKEEPLCT = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the definition row last passed to a getMngItemInfo method, or lets a caller set one
    ''' before calling a Func method directly.
    ''' </summary>
    Public Property MNGITEM_DEFINITION() As System.Data.DataRow
        Get
            Return rowLTM_MNGITEM_DEFINITION
        End Get
        Set(ByVal value As DataRow)
            rowLTM_MNGITEM_DEFINITION = value
        End Set
    End Property
#End Region

    Public Sub New(ByVal pUserID As String)
        Me.UserID = pUserID

        ' Field initializers run in declaration order, so the NextFunc_* fields were still Nothing
        ' when the Sel_* initializers ran. These assignments give each Sel step the list that its
        ' Sel method iterates; without them the For Each in that method would meet a Nothing list.
        Me.Sel_Div_Title.NextFunc = Me.NextFunc_Div_Title
        Me.Sel_Unit_Cd.NextFunc = Me.NextFunc_Unit_Cd
        Me.Sel_TextFlag.NextFunc = Me.NextFunc_TextFlag
        Me.Sel_Cmb.NextFunc = Me.NextFunc_Cmb
        Me.Sel_Hsp_Date.NextFunc = Me.NextFunc_Hsp_Date
        Me.Sel_Ch_Date.NextFunc = Me.NextFunc_Ch_Date
        Me.Sel_Text.NextFunc = Me.NextFunc_Text
    End Sub

    ''' <summary>
    ''' Finds a public parameterless method by name, runs it on this instance and converts the
    ''' Object result to String by late binding; the Get steps go through here. An unknown name
    ''' leaves mi as Nothing, and the Invoke call then throws.
    ''' </summary>
    Public Function execFuncValue(ByVal strFuncName As String) As String
        Try
            Dim tp As Type = GetType(clsLTM_MNGITEM_DEFINITION)
            Dim mi As System.Reflection.MethodInfo = tp.GetMethod(strFuncName, New Type() {})
            Return mi.Invoke(Me, New Object() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as execFuncValue for the Sel methods. The Object result is converted to
    ''' clsNextFunc, and a Nothing result passes through so that callers can treat it as no matching
    ''' choice.
    ''' </summary>
    Public Function execFunc(ByVal strFuncName As String) As clsNextFunc
        Try
            Dim tp As Type = GetType(clsLTM_MNGITEM_DEFINITION)
            Dim mi As System.Reflection.MethodInfo = tp.GetMethod(strFuncName, New Type() {})
            Return mi.Invoke(Me, New Object() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Default for a division field, read from the definition column named by CurrentItems. A NULL
    ''' column reads as an empty string, because DBNull converts to one.
    ''' </summary>
    Public Function FuncGetDefDiv() As String
        Try
            'Nextの指定がある場合、テキストまたは実行文の値が編集されている場合は
            '初期値を返す
            If Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.MngItemTextFlagName).ToString = CStr(2) Then
                If Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString = CStr(0) Then
                    Return Date.Now.ToString("yyyy/MM/dd")
                Else
                    Return Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString
                End If
            Else
                Return Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' A stored "0" becomes today as yyyy/MM/dd; an empty or NULL column returns an empty string,
    ''' not today.
    ''' </summary>
    Public Function FuncGetDefDate() As String
        Try
            If Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString = CStr(0) Then
                Return Date.Now.ToString("yyyy/MM/dd")
            Else
                Return Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' A stored "0" becomes the UserID given to the constructor; anything else, including an empty
    ''' value, is returned as stored.
    ''' </summary>
    Public Function FuncGetStaffCd() As String
        Try
            If Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString = CStr(0) Then
                Return UserID
            Else
                Return Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Here the sentinel is an empty column, not "0". An empty or NULL value is replaced by the
    ''' keep-location helper's default for this item code and the stored Fix2 value, so the
    ''' definition row must contain MNGITEM_CD.
    ''' </summary>
    Public Function FuncGetKeepLctCd() As String
        Try
            If String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                'デフォルト値設定
                Return cliLTM_MNGITEMKEEPLCT.getDefaultKeepLct_Cd(Me.rowLTM_MNGITEM_DEFINITION.Item("MNGITEM_CD").ToString, Me.EnumMngItemKeepLct_Fix2)
            Else
                Return Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for the status default, using the status helper and the stored Fix3 value.
    ''' </summary>
    Public Function FuncGetMngStatusCd() As String
        Try
            If String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                'デフォルト値設定
                Return cliLTM_MNGITEMMNGSTATUS.getDefaultMngStatus_Cd(Me.rowLTM_MNGITEM_DEFINITION.Item("MNGITEM_CD").ToString, Me.EnumMngItemStat_Fix3)
            Else
                Return Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the first entry of the title table whose selector matches, or Nothing when none
    ''' does.
    ''' </summary>
    Public Function FuncSelDivTitle() As clsNextFunc
        Try
            For Each pNext As clsNextFunc In Me.Sel_Div_Title.NextFunc
                ' CInt(True) is -1 and CInt(False) is 0 in Visual Basic. For example, when
                ' DIV1TITLE holds text the value is -1, which picks the entry leading to
                ' Sel_TextFlag. An empty title gives 0, which picks the entry that ends the chain
                ' with an empty column name, so the field ends up Nothing.
                If pNext.SelValue = CInt(Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.MngItemDivTitleName).ToString)) Then
                    Return pNext
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Reads UNIT_CD from the definition row whatever CurrentItems is. An empty value skips every
    ''' entry and returns Nothing; a non-numeric value makes CInt throw InvalidCastException to the
    ''' caller. For example, UNIT_CD "1" matches the entry leading to Sel_Hsp_Date.
    ''' </summary>
    Public Function FuncSelUnitCd() As clsNextFunc
        Try
            For Each pNext As clsNextFunc In Me.Sel_Unit_Cd.NextFunc
                If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("UNIT_CD").ToString) Then
                    If pNext.SelValue = CInt(Me.rowLTM_MNGITEM_DEFINITION.Item("UNIT_CD").ToString) Then
                        Return pNext
                    End If
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Reads the text-flag column of CurrentItems and is also called directly by GetCsvItemName for
    ''' the division fields. For example, a text flag of "1" returns the entry leading to Sel_Text.
    ''' </summary>
    Public Function FuncSelTextFlag() As clsNextFunc
        Try
            For Each pNext As clsNextFunc In Me.Sel_TextFlag.NextFunc
                If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.MngItemTextFlagName).ToString) Then
                    If pNext.SelValue = CInt(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.MngItemTextFlagName).ToString) Then
                        Return pNext
                    End If
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' This and the following Sel methods all read the definition column of CurrentItems, so one
    ''' stored code is reinterpreted at whichever step the chain reaches. An empty value returns
    ''' Nothing and non-numeric text throws.
    ''' </summary>
    Public Function FuncSelCmb() As clsNextFunc
        Try
            For Each pNext As clsNextFunc In Me.Sel_Cmb.NextFunc
                If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                    If pNext.SelValue = CInt(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                        Return pNext
                    End If
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Reached from the unit step for UNIT_CD 1 or 2, and called directly by GetCsvItemName. Code 0
    ''' selects HSP_DT, 1 selects OUT_HSP_DT, and other codes return Nothing.
    ''' </summary>
    Public Function FuncSelHspDate() As clsNextFunc
        Try
            For Each pNext As clsNextFunc In Me.Sel_Hsp_Date.NextFunc
                If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                    If pNext.SelValue = CInt(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                        Return pNext
                    End If
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Reached for UNIT_CD 0; code 0 selects START_DT and 1 selects END_DT.
    ''' </summary>
    Public Function FuncSelChDate() As clsNextFunc
        Try
            For Each pNext As clsNextFunc In Me.Sel_Ch_Date.NextFunc
                If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                    If pNext.SelValue = CInt(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                        Return pNext
                    End If
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Only code 0 has an entry, selecting BYOREKI_NO; other codes return Nothing.
    ''' </summary>
    Public Function FuncSelText() As clsNextFunc
        Try
            For Each pNext As clsNextFunc In Me.Sel_Text.NextFunc
                If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                    If pNext.SelValue = CInt(Me.rowLTM_MNGITEM_DEFINITION.Item(Me._CurrentItems.DefItemName).ToString) Then
                        Return pNext
                    End If
                End If
            Next
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Loads every item master row left-joined to its definition, ordered by DSPORDER and then by
    ''' item code. Items without a definition still appear, with NULL definition columns; these read
    ''' as empty strings and so send every flagged field down the default path. SELECTED and the
    ''' four count columns are constant 0 columns, and the Object result holds the DataTable.
    ''' </summary>
    Public Function getMNGITEM_DEFINITION_ALL(ByVal db As TELREMEX.clsDB) As Object
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
         "共通基盤", "明細一括作成マスタアクセスクラス", "管理物マスタ、明細一括作成マスタ取得" & " Start")
        Dim tmpTbl As DataTable = Nothing
        Try
            tmpTbl = New DataTable
            Call db.setSQLDa(" SELECT  0 AS SELECTED, MI.MNGITEM_CD, MI.MNGITEM_NM, 0 AS ALL_COUNT, 0 AS NORMAL_COUNT, 0 AS ERROR_COUNT, 0 AS SLIGHT_COUNT, MD.PRE_CD, MD.UNIT_CD, MD.DATATYPE_CD, MD.COPYSTOP_FLG, MD.IMPSTOP_FLG, MD.BYOREKI_FLG, MD.BYOREKI_NO, MD.DIV1_FLG, MD.DIV1_CD, MD.DIV2_FLG, MD.DIV2_CD, MD.FIRSTRECEIVING_FLG, MD.FIRSTRECEIVING_DT, MD.RECIPIENT_FLG, MD.RECIPIENT_CD, MD.KEEPLCT_CD, MD.MNGSTATUS_CD, MD.REMARKS_FLG, MD.REMARKS, MD.DATE1_FLG, MD.DATE1, MD.DATE2_FLG, MD.DATE2, MD.DOCTOR_FLG, MD.DOCTOR_CD, MD.MNGITEMCMB1_FLG, MD.MNGITEMCMB1, MD.MNGITEMCMB2_FLG, MD.MNGITEMCMB2, MD.MNGITEMTEXT1_FLG, MD.MNGITEMTEXT1, MD.MNGITEMTEXT2_FLG, MD.MNGITEMTEXT2, MD.MNGITEMCHK1_FLG, MD.MNGITEMCHK1, MD.MNGITEMCHK2_FLG, MD.MNGITEMCHK2, MD.MNGITEMCHK3_FLG, MD.MNGITEMCHK3, MD.MNGITEMCHK4_FLG, MD.MNGITEMCHK4, MD.DEFAULTDSP_FLG, MI.MNGITEM_RNM, MI.DIV1TITLE, MI.DIV1TITLE_RNM, MI.DIV1TEXT_FLG, MI.DIV2TITLE, MI.DIV2TITLE_RNM, MI.DIV2TEXT_FLG, MI.DATE1TITLE, MI.DATE1TITLE_RNM, MI.DATE1NEED_FLG, MI.DATE2TITLE, MI.DATE2TITLE_RNM, MI.DATE2NEED_FLG, MI.DOCTORDSP_FLG, MI.BYOREKITITLE, MI.BYOREKITITLE_RNM, MI.BYOREKINONEED_FLG, MI.MNGITEMCMB1TITLE, MI.MNGITEMCMB1TITLE_RNM, MI.MNGITEMCMB2TITLE, MI.MNGITEMCMB2TITLE_RNM, MI.MNGITEMTEXT1TITLE, MI.MNGITEMTEXT1TITLE_RNM, MI.MNGITEMTEXT2TITLE, MI.MNGITEMTEXT2TITLE_RNM, MI.MNGITEMTEXT3TITLE, MI.MNGITEMTEXT3TITLE_RNM, MI.MNGITEMCHK1TITLE, MI.MNGITEMCHK1TITLE_RNM, MI.MNGITEMCHK1TITLE1, MI.MNGITEMCHK2TITLE, MI.MNGITEMCHK2TITLE_RNM, MI.MNGITEMCHK2TITLE1, MI.MNGITEMCHK3TITLE, MI.MNGITEMCHK3TITLE_RNM, MI.MNGITEMCHK3TITLE1, MI.MNGITEMCHK4TITLE, MI.MNGITEMCHK4TITLE_RNM, MI.MNGITEMCHK4TITLE1, MI.COLOR_CD_R, MI.COLOR_CD_G, MI.COLOR_CD_B, MI.DSPORDER, MI.FIXED_CD1 FROM LTM_MNGITEM MI LEFT JOIN LTM_MNGITEM_DEFINITION MD    ON MD.MNGITEM_CD = MI.MNGITEM_CD ORDER BY MI.DSPORDER, MI.MNGITEM_CD", False)


            Call db.execQueryDa(tmpTbl)
            Return tmpTbl
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Loads only the definition columns for one item code. These rows lack MNGITEM_CD, MNGITEM_NM,
    ''' DIV1TITLE, DATE1NEED_FLG and other master columns that getMngItemInfo_FromDefinition and
    ''' FuncGetKeepLctCd read, so rows for those methods must come from the first overload.
    ''' </summary>
    Public Function getMNGITEM_DEFINITION_ALL(ByVal db As TELREMEX.clsDB, ByVal mngitemcd As String) As Object
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
         "共通基盤", "明細一括作成マスタアクセスクラス", "管理物マスタ、明細一括作成マスタ取得" & " Start")
        Dim tmpTbl As DataTable = Nothing
        Try
            tmpTbl = New DataTable
            Call db.setSQLDa(" SELECT  PRE_CD, UNIT_CD, DATATYPE_CD, COPYSTOP_FLG, IMPSTOP_FLG, BYOREKI_FLG, BYOREKI_NO, DIV1_FLG, DIV1_CD, DIV2_FLG, DIV2_CD, FIRSTRECEIVING_FLG, FIRSTRECEIVING_DT, RECIPIENT_FLG, RECIPIENT_CD, KEEPLCT_CD, MNGSTATUS_CD, REMARKS_FLG, REMARKS, DATE1_FLG, DATE1, DATE2_FLG, DATE2, DOCTOR_FLG, DOCTOR_CD, MNGITEMCMB1_FLG, MNGITEMCMB1, MNGITEMCMB2_FLG, MNGITEMCMB2, MNGITEMTEXT1_FLG, MNGITEMTEXT1, MNGITEMTEXT2_FLG, MNGITEMTEXT2, MNGITEMCHK1_FLG, MNGITEMCHK1, MNGITEMCHK2_FLG, MNGITEMCHK2, MNGITEMCHK3_FLG, MNGITEMCHK3, MNGITEMCHK4_FLG, MNGITEMCHK4" & _
                      " FROM LTM_MNGITEM_DEFINITION " & _
                      " WHERE MNGITEM_CD = @MNGITEM_CD" _
                      , False)
            Call db.setParamDa("@MNGITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

            Call db.setValDa("@MNGITEM_CD", mngitemcd)

            Call db.execQueryDa(tmpTbl)
            Return tmpTbl
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 明細一括作成マスタより管理物情報（取得元が入力値のみ）を作成
    ''' </summary>
    ''' <param name="rowMngItem_Definition">管理物マスタ</param>
    ''' <returns>dtLTI_MNGITEMINFO_IMP</returns>
    Public Function getMngItemInfo_FromDefinition_ConstantOnly(ByVal rowMngItem_Definition As DataRow) As datLTI_MNGITEMINFO_IMP
        ' Fills only the fields whose flag column is missing, "0" or empty, using stored defaults
        ' and Get steps. No CSV value, rowHSP_CH lookup or validation is involved, and no clsError
        ' is written. The keep-location and status defaults use the Fix values that the last full
        ' call stored.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
     "共通基盤", "明細一括作成マスタアクセスクラス", "明細一括作成マスタより管理物情報（取得元が入力値のみ）を作成" & " Start")
        Dim dtLTI_MNGITEMINFO_IMP As datLTI_MNGITEMINFO_IMP = Nothing
        Try
            If Me.cliLTM_MNGITEMMNGSTATUS Is Nothing Then
                Me.cliLTM_MNGITEMMNGSTATUS = New clsLTM_MNGITEMMNGSTATUS
            End If
            If Me.cliLTM_MNGITEMKEEPLCT Is Nothing Then
                Me.cliLTM_MNGITEMKEEPLCT = New clsLTM_MNGITEMKEEPLCT
            End If

            Me.rowLTM_MNGITEM_DEFINITION = rowMngItem_Definition

            dtLTI_MNGITEMINFO_IMP = New datLTI_MNGITEMINFO_IMP()

            dtLTI_MNGITEMINFO_IMP.Item("MNGITEM_CD") = rowMngItem_Definition.Item("MNGITEM_CD").ToString

            For Each cliItems As clsItems In Me.LTI_MngItem
                Me.CurrentItems = cliItems
                ' The empty branches fall through: no flag column, or a flag of "0", goes on to
                ' the default below. The ElseIf catches any other non-empty flag and skips the
                ' field, leaving it unset. An empty flag matches no branch and also falls through.
                If cliItems.DefFlagName Is Nothing Then
                ElseIf rowMngItem_Definition.Item(cliItems.DefFlagName).ToString = CStr(0) Then
                ElseIf Not String.IsNullOrEmpty(rowMngItem_Definition.Item(cliItems.DefFlagName).ToString) Then
                    Continue For
                End If
                ' Get steps run through reflection with CurrentItems already pointing at this
                ' entry; otherwise the stored value is copied as text.
                If cliItems.DefNextFunc Is Nothing Then
                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowMngItem_Definition.Item(cliItems.DefItemName).ToString
                Else
                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = execFuncValue(cliItems.DefNextFunc.FuncName)
                End If
            Next

            Return dtLTI_MNGITEMINFO_IMP
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' 明細一括作成マスタより管理物情報を作成
    ''' </summary>
    ''' <param name="MngItemStat_Fix3">管理状況のデフォルトファイル値</param>
    ''' <param name="MngItemKeepLct_Fix2">保管場所のデフォルトファイル値</param>
    ''' <param name="rowMngItem_Definition">管理物マスタ</param>
    ''' <param name="rowHSP_CH">入退所</param>
    ''' <returns>dtLTI_MNGITEMINFO_IMP</returns>
    Public Function getMngItemInfo_FromDefinition(ByVal MngItemStat_Fix3 As TELREMEX.clsConst.Enum_MngItemStat_Fix3, _
                                                  ByVal MngItemKeepLct_Fix2 As TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2, _
                                                  ByVal strPatient_No As String, _
                                                  ByVal rowMngItem_Definition As DataRow, _
                                                  ByVal rowHSP_CH As DataRow, _
                                                  ByVal strENV_00013 As String, _
                                                  ByRef cliError As clsError) As datLTI_MNGITEMINFO_IMP

        ' On a flagged field whose source cannot be resolved, the method returns Nothing with
        ' ERR_FLG "9" and E0016. On the first validation failure it returns the partly checked
        ' record with ERR_FLG "1". Callers therefore have to inspect cliError, not the return
        ' value alone. strENV_00013 selects the import method that checkAvailableItem applies.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
         "共通基盤", "明細一括作成マスタアクセスクラス", "明細一括作成マスタより管理物情報を作成" & " Start")
        Dim cliNextFunc As clsNextFunc = Nothing
        Dim dtLTI_MNGITEMINFO_IMP As datLTI_MNGITEMINFO_IMP = Nothing
        Dim strCsvItemName As String = String.Empty
        Dim pstrMngStatus_CdDef As String = String.Empty
        Try
            If Me.cliLTM_MNGITEMMNGSTATUS Is Nothing Then
                Me.cliLTM_MNGITEMMNGSTATUS = New clsLTM_MNGITEMMNGSTATUS
            End If
            If Me.cliLTM_MNGITEMKEEPLCT Is Nothing Then
                Me.cliLTM_MNGITEMKEEPLCT = New clsLTM_MNGITEMKEEPLCT
            End If

            ' Stored for FuncGetMngStatusCd and FuncGetKeepLctCd, which cannot take parameters
            ' because they are called through reflection.
            Me.EnumMngItemStat_Fix3 = MngItemStat_Fix3
            Me.EnumMngItemKeepLct_Fix2 = MngItemKeepLct_Fix2


            ' Must be set before the loop, because the Func methods called inside it read this
            ' field, not the parameter.
            Me.rowLTM_MNGITEM_DEFINITION = rowMngItem_Definition
            Me.rowLORRIRIA_HSP_CH = rowHSP_CH

            dtLTI_MNGITEMINFO_IMP = New datLTI_MNGITEMINFO_IMP()

            dtLTI_MNGITEMINFO_IMP.Item("PATIENT_NO") = strPatient_No
            dtLTI_MNGITEMINFO_IMP.Item("MNGITEM_CD") = rowMngItem_Definition.Item("MNGITEM_CD").ToString
            ' Clearing here keeps an error left in a reused clsError by a previous record out of
            ' this one.
            cliError.clear()

            For Each cliItems As clsItems In Me.LTI_MngItem
                Me.CurrentItems = cliItems
                ' Default path: no flag column, a flag of "0", or an empty or NULL flag. OrElse
                ' stops at the first true test, so entries without a flag column never index the
                ' row with Nothing.
                If cliItems.DefFlagName Is Nothing _
                    OrElse rowMngItem_Definition.Item(cliItems.DefFlagName).ToString = CStr(0) _
                    OrElse String.IsNullOrEmpty(rowMngItem_Definition.Item(cliItems.DefFlagName).ToString) Then
                    If cliItems.DefNextFunc Is Nothing Then
                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowMngItem_Definition.Item(cliItems.DefItemName).ToString
                    Else
                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = execFuncValue(cliItems.DefNextFunc.FuncName)
                    End If
                Else
                    ' Lookup path, tried in order: the CSV record first, then rowHSP_CH through
                    ' either a direct column or the Sel chain.
                    Dim blnCsvSetting As Boolean = False
                    If Not htCsvFileRec Is Nothing Then
                        strCsvItemName = GetCsvItemName(cliItems.ItemName)
                        ' A non-empty name that checkAvailableItem rejects is blanked so that its
                        ' CSV value is ignored; Nothing and empty names stay as they are and also
                        ' lead to no CSV value.
                        If Not (strCsvItemName Is Nothing OrElse strCsvItemName = String.Empty _
                            OrElse checkAvailableItem(strCsvItemName, strENV_00013, htCsvFileRec.Item("DATA_TYPE").ToString, htCsvFileRec.Item("HSP_FLG").ToString, htCsvFileRec.Item("OUT_HSP_FLG").ToString)) Then
                            strCsvItemName = String.Empty
                        End If
                        If Not (strCsvItemName Is Nothing) Then
                            If strCsvItemName <> String.Empty Then
                                ' A missing key gives Nothing from the Hashtable and CStr turns
                                ' that into an empty string, so absent and empty CSV values both
                                ' fall through to the rowHSP_CH sources.
                                If Not String.IsNullOrEmpty(CStr(htCsvFileRec.Item(strCsvItemName))) Then
                                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = htCsvFileRec.Item(strCsvItemName).ToString
                                    blnCsvSetting = True
                                End If
                            End If
                        End If
                    End If
                    If Not blnCsvSetting Then
                        ' Entries without a Sel step can only use their direct rowHSP_CH column.
                        ' In LTI_MngItem only BYOREKI_NO and DOCTOR_CD have one, so any other such
                        ' field with its flag set and no CSV value ends in E0016.
                        If cliItems.NextFunc Is Nothing Then
                            strCsvItemName = cliItems.HspChItemName
                            If strCsvItemName Is Nothing Then
                                'デフォルトの指定に問題があった場合
                                cliError.ERR_FLG = "9"
                                cliError.ERR_CD = "E0016"
                                cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"明細一括作成マスタ(" & rowMngItem_Definition.Item("MNGITEM_NM").ToString & ")の" & cliItems.JItemName & "は正しい値が", Nothing})
                                Return Nothing
                            End If
                            ' Without a rowHSP_CH row the field is set to Nothing rather than
                            ' treated as an error.
                            If rowHSP_CH Is Nothing Then
                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = Nothing
                            Else
                                ' Date-like text is normalised to yyyy/MM/dd; other text,
                                ' including a NULL column read as empty, is copied unchanged.
                                If IsDate(rowHSP_CH.Item(strCsvItemName).ToString) Then
                                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = CDate(rowHSP_CH.Item(strCsvItemName).ToString).ToString("yyyy/MM/dd")
                                Else
                                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowHSP_CH.Item(strCsvItemName).ToString
                                End If
                            End If

                        Else
                            ' Walks the decision tree: each step returns the matching entry, and
                            ' the loop runs that entry's next step until an entry has none. The
                            ' lists form no cycle, so the walk makes at most four method calls.
                            ' For example, DATE1 with its flag set starts at Sel_Unit_Cd. UNIT_CD
                            ' "0" leads to Sel_Ch_Date, a stored DATE1 of "1" gives the END_DT
                            ' entry, and END_DT is then read from rowHSP_CH.
                            cliNextFunc = execFunc(cliItems.NextFunc.FuncName)
                            'デフォルトの指定に問題があった場合
                            If cliNextFunc Is Nothing Then
                                cliError.ERR_FLG = "9"
                                cliError.ERR_CD = "E0016"
                                cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"明細一括作成マスタ(" & rowMngItem_Definition.Item("MNGITEM_NM").ToString & ")の" & cliItems.JItemName & "は正しい値が", Nothing})
                                Return Nothing
                            End If

                            Do Until cliNextFunc.NextFunc Is Nothing
                                cliNextFunc = execFunc(cliNextFunc.NextFunc.FuncName)
                                'デフォルトの指定に問題があった場合
                                If cliNextFunc Is Nothing Then
                                    cliError.ERR_FLG = "9"
                                    cliError.ERR_CD = "E0016"
                                    cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"明細一括作成マスタ(" & rowMngItem_Definition.Item("MNGITEM_NM").ToString & ")の" & cliItems.JItemName & "は正しい値が", Nothing})
                                    Return Nothing
                                End If
                            Loop

                            'デフォルトの指定に問題があった場合
                            If cliNextFunc.ItemName Is Nothing Then
                                cliError.ERR_FLG = "9"
                                cliError.ERR_CD = "E0016"
                                cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"明細一括作成マスタ(" & rowMngItem_Definition.Item("MNGITEM_NM").ToString & ")の" & cliItems.JItemName & "は正しい値が", Nothing})
                                Return Nothing
                            End If

                            If rowHSP_CH Is Nothing Then
                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = Nothing
                            Else
                                ' Reached for a division field whose title column is empty, so the
                                ' field is left Nothing instead of being read from a column.
                                If String.IsNullOrEmpty(cliNextFunc.ItemName) Then
                                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = Nothing
                                Else
                                    If IsDate(rowHSP_CH.Item(cliNextFunc.ItemName).ToString) Then
                                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = CDate(rowHSP_CH.Item(cliNextFunc.ItemName).ToString).ToString("yyyy/MM/dd")
                                    Else
                                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowHSP_CH.Item(cliNextFunc.ItemName).ToString
                                    End If
                                End If

                            End If
                        End If
                    End If
                End If
            Next


            ''区分１
            If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1TITLE").ToString) Then
                ' Validation stops at the first failure and returns the record built so far with
                ' ERR_FLG "1". A division field that has a title must have a value.
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DIV1_CD) Then
                    cliError.ERR_FLG = "1"
                    cliError.ERR_CD = "E0003"
                    cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"区分１が空白の", "登録", Nothing})

                    Return dtLTI_MNGITEMINFO_IMP
                End If
            End If
            ''区分２
            If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2TITLE").ToString) Then
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DIV2_CD) Then
                    cliError.ERR_FLG = "1"
                    cliError.ERR_CD = "E0003"
                    cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"区分２が空白の", "登録", Nothing})

                    Return dtLTI_MNGITEMINFO_IMP
                End If
            End If
            ''区分１
            If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1TITLE").ToString) Then
                If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1TEXT_FLG").ToString = CStr(TELREMEX.clsConst.Enum_DivType_Flg.Date_Type) _
                    Then
                    ' Applies only to date-type division fields. A non-empty value fails if IsDate
                    ' rejects it or if it sorts at or before a fixed date literal. That second
                    ' test compares strings, so it only orders zero-padded yyyy/MM/dd text, such
                    ' as the values normalised above, correctly.
                    If Not String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DIV1_CD) AndAlso (Not IsDate(dtLTI_MNGITEMINFO_IMP.DIV1_CD) Or dtLTI_MNGITEMINFO_IMP.DIV1_CD <= "1868/10/22") Then
                        cliError.ERR_FLG = "1"
                        cliError.ERR_CD = "E0030"
                        cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"日付項目", "日付以外のデータ", Nothing}) & "[" & dtLTI_MNGITEMINFO_IMP.DIV1_CD & "]"
                        Return dtLTI_MNGITEMINFO_IMP
                    End If
                End If
            End If
            ''区分２
            If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2TITLE").ToString) Then
                If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2TEXT_FLG").ToString = CStr(TELREMEX.clsConst.Enum_DivType_Flg.Date_Type) _
                    Then
                    If Not String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DIV2_CD) AndAlso (Not IsDate(dtLTI_MNGITEMINFO_IMP.DIV2_CD) Or dtLTI_MNGITEMINFO_IMP.DIV2_CD <= "1868/10/22") Then
                        cliError.ERR_FLG = "1"
                        cliError.ERR_CD = "E0030"
                        cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"日付項目", "日付以外のデータ", Nothing}) & "[" & dtLTI_MNGITEMINFO_IMP.DIV2_CD & "]"
                        Return dtLTI_MNGITEMINFO_IMP
                    End If
                End If
            End If


            ''日付１必須チェック
            If CDbl(Me.rowLTM_MNGITEM_DEFINITION.Item("DATE1NEED_FLG").ToString) = TELREMEX.clsConst.Enum_Required_Flg.Required Then
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DATE1) Then
                    cliError.ERR_FLG = "1"
                    cliError.ERR_CD = "E0001"
                    cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD) & "[日付１]"
                    Return dtLTI_MNGITEMINFO_IMP
                End If
            End If

            ''日付２必須チェック
            If CDbl(Me.rowLTM_MNGITEM_DEFINITION.Item("DATE2NEED_FLG").ToString) = TELREMEX.clsConst.Enum_Required_Flg.Required Then
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DATE2) Then
                    cliError.ERR_FLG = "1"
                    cliError.ERR_CD = "E0001"
                    cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD) & "[日付２]"
                    Return dtLTI_MNGITEMINFO_IMP
                End If
            End If

            ''物番号必須チェック
            If CDbl(Me.rowLTM_MNGITEM_DEFINITION.Item("BYOREKINONEED_FLG").ToString) = TELREMEX.clsConst.Enum_Required_Flg.Required Then
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.BYOREKI_NO) Then
                    cliError.ERR_FLG = "1"
                    cliError.ERR_CD = "E0001"
                    cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD) & "[物番号]"
                    Return dtLTI_MNGITEMINFO_IMP
                End If
            End If

            '管理状況コード
            If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.MNGSTATUS_CD) Then
                cliError.ERR_FLG = "1"
                cliError.ERR_CD = "E0003"
                cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"管理状況コードが設定できない", "登録", Nothing})

                Return dtLTI_MNGITEMINFO_IMP
            Else
                '管理状況コードにより、初回受領日を空白にする。
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.FIRSTRECEIVING_DT) Then
                    Dim rowLTM_MNGITEM_MNGSTATUS As DataRow = cliLTM_MNGITEMMNGSTATUS.getDataRowFromMngStatus_Cd(dtLTI_MNGITEMINFO_IMP.MNGITEM_CD, dtLTI_MNGITEMINFO_IMP.MNGSTATUS_CD)
                    If rowLTM_MNGITEM_MNGSTATUS Is Nothing OrElse _
                        Not (rowLTM_MNGITEM_MNGSTATUS.Item("FIXED_CD2").ToString = CStr(TELREMEX.clsConst.Enum_MngItemStat_Fix2.NotLendable) AndAlso rowLTM_MNGITEM_MNGSTATUS.Item("FIXED_CD1").ToString <> CStr(TELREMEX.clsConst.Enum_MngItemStat_Fix1.WhenLending)) _
                        Then
                        cliError.ERR_FLG = "1"
                        cliError.ERR_CD = "E0003"
                        cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"貸出不可でないか貸出中の", "初回受領日を空白では登録", Nothing})

                        Return dtLTI_MNGITEMINFO_IMP
                    End If

                Else
                    'デフォルトが指定されている場合かつ管理状況の値が、デフォルトの場合
                    'デフォルトの管理状況コードを取得
                    pstrMngStatus_CdDef = cliLTM_MNGITEMMNGSTATUS.getDefaultMngStatus_Cd(dtLTI_MNGITEMINFO_IMP.MNGITEM_CD, TELREMEX.clsConst.Enum_MngItemStat_Fix3.NotReciving)
                    If dtLTI_MNGITEMINFO_IMP.MNGSTATUS_CD = pstrMngStatus_CdDef Then
                        dtLTI_MNGITEMINFO_IMP.FIRSTRECEIVING_DT = String.Empty
                    End If
                End If

            End If

            ' On every successful return the last-receiving date equals the first, including when
            ' the first was just cleared.
            dtLTI_MNGITEMINFO_IMP.LASTRECEIVING_DT = dtLTI_MNGITEMINFO_IMP.FIRSTRECEIVING_DT

            Return dtLTI_MNGITEMINFO_IMP
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Decides whether a CSV column may be used for this definition. Lend units Each_Hosp or
    ''' Each_Patient share one set of rules and Each_Dept has another, each depending on the import
    ''' method and data type; any other unit or import method, or an unlisted combination, returns
    ''' False. A flag counts as set whenever it differs from CheckOff, so an empty flag counts as
    ''' set.
    ''' </summary>
    Public Function checkAvailableItem(ByVal strItemName As String, ByVal strEnv_00013 As String, ByVal strDATA_TYPE As String, ByVal strHSP_FLG As String, ByVal strOUT_HSP_FLG As String) As Boolean
        Try
            If Me.rowLTM_MNGITEM_DEFINITION.Item("UNIT_CD").ToString = CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Hosp) _
                OrElse _
            Me.rowLTM_MNGITEM_DEFINITION.Item("UNIT_CD").ToString = CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Patient) Then
                Select Case strEnv_00013
                    ' For HspOut, the list for the record's own data type is tried first when its
                    ' flag is set, and a match returns True at once; after that the other list
                    ' decides if its flag is set. For example, with data type A and both flags
                    ' set, DOCTOR_CD is not in list A but is in list B, so the result is True.
                    ' With OUT_HSP_FLG at CheckOff it falls through to the final False.
                    Case CStr(TELREMEX.clsConst.Enum_ImpMethod.HspOut)
                        If strDATA_TYPE = CST_DATA_TYPE_A Then
                            If strHSP_FLG <> CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff) Then
                                If Me.lstAvailableItem_A.IndexOf(strItemName) < 0 Then
                                Else
                                    Return True
                                End If
                            End If
                            If strOUT_HSP_FLG <> CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff) Then
                                If Me.lstAvailableItem_B.IndexOf(strItemName) >= 0 Then
                                    Return True
                                Else
                                    Return False
                                End If
                            End If
                        ElseIf strDATA_TYPE = CST_DATA_TYPE_B Then
                            If strOUT_HSP_FLG <> CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff) Then
                                If Me.lstAvailableItem_B.IndexOf(strItemName) < 0 Then
                                Else
                                    Return True
                                End If
                            End If
                            If strHSP_FLG <> CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff) Then
                                If Me.lstAvailableItem_A.IndexOf(strItemName) >= 0 Then
                                    Return True
                                Else
                                    Return False
                                End If

                            End If
                        End If

                    ' For Out, the column is accepted if it is in list B with OUT_HSP_FLG set, or
                    ' in list A with HSP_FLG set, whatever the data type.
                    Case CStr(TELREMEX.clsConst.Enum_ImpMethod.Out)
                        Dim pblnKBN2 As Boolean = False
                        If strOUT_HSP_FLG <> CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff) Then
                            If Me.lstAvailableItem_B.IndexOf(strItemName) < 0 Then
                            Else
                                pblnKBN2 = True
                            End If
                        End If
                        If strHSP_FLG <> CStr(TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOff) Then
                            If Me.lstAvailableItem_A.IndexOf(strItemName) < 0 Then
                                If pblnKBN2 Then
                                    Return True
                                Else
                                    Return False
                                End If
                            Else
                                Return True
                            End If

                        Else
                            Return pblnKBN2
                        End If
                    ' For HspOutMove on these units, both flags are ignored and only the data
                    ' type's list counts; data type C falls through to False.
                    Case CStr(TELREMEX.clsConst.Enum_ImpMethod.HspOutMove)
                        If strDATA_TYPE = CST_DATA_TYPE_A Then
                            If Me.lstAvailableItem_A.IndexOf(strItemName) >= 0 Then
                                Return True
                            Else
                                Return False
                            End If
                        ElseIf strDATA_TYPE = CST_DATA_TYPE_B Then
                            If Me.lstAvailableItem_B.IndexOf(strItemName) >= 0 Then
                                Return True
                            Else
                                Return False
                            End If
                        End If
                    Case Else
                        Return False
                End Select


            ElseIf Me.rowLTM_MNGITEM_DEFINITION.Item("UNIT_CD").ToString = CStr(TELREMEX.clsConst.Enum_LendUnit.Each_Dept) Then
                Select Case strEnv_00013
                    Case CStr(TELREMEX.clsConst.Enum_ImpMethod.HspOut), CStr(TELREMEX.clsConst.Enum_ImpMethod.Out)
                        If strDATA_TYPE = CST_DATA_TYPE_A Then
                            If Me.lstAvailableItem_A.IndexOf(strItemName) >= 0 Then
                                Return True
                            Else
                                Return False
                            End If
                        ElseIf strDATA_TYPE = CST_DATA_TYPE_B Then
                            If Me.lstAvailableItem_B.IndexOf(strItemName) >= 0 Then
                                Return True
                            Else
                                Return False
                            End If
                        End If

                    Case CStr(TELREMEX.clsConst.Enum_ImpMethod.HspOutMove)
                        If strDATA_TYPE = CST_DATA_TYPE_A Then
                            If Me.lstAvailableItem_3A.IndexOf(strItemName) >= 0 Then
                                Return True
                            Else
                                Return False
                            End If
                        ElseIf strDATA_TYPE = CST_DATA_TYPE_C Then
                            If Me.lstAvailableItem_3C.IndexOf(strItemName) >= 0 Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If

                    Case Else
                        Return False
                End Select

            Else
                Return False
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 明細一括作成マスタより管理物情報を作成
    ''' </summary>
    ''' <param name="MngItemStat_Fix3">管理状況のデフォルトファイル値</param>
    ''' <param name="MngItemKeepLct_Fix2">保管場所のデフォルトファイル値</param>
    ''' <param name="rowMngItem_Definition">管理物マスタ</param>
    ''' <returns>dtLTI_MNGITEMINFO_IMP</returns>
    Public Function getMngItemInfo_FromDefinition_basic(ByVal MngItemStat_Fix3 As TELREMEX.clsConst.Enum_MngItemStat_Fix3, _
                                                  ByVal MngItemKeepLct_Fix2 As TELREMEX.clsConst.Enum_MngItemKeepLct_Fix2, _
                                                  ByVal strPatient_No As String, _
                                                  ByVal rowMngItem_Definition As DataRow, _
                                                  ByVal rowdtBasicinfo As DataRow, _
                                                  ByRef cliError As clsError) As datLTI_MNGITEMINFO_IMP

        ' Variant of getMngItemInfo_FromDefinition that uses a basic-info row instead of
        ' rowHSP_CH. A flagged field takes a CSV value named by GetCsvItemName_basic, without the
        ' checkAvailableItem filter. Failing that, only DIV1_CD, DIV2_CD and FIRSTRECEIVING_DT can
        ' be filled from the row. Any other flagged field without a CSV value makes the method
        ' return Nothing, with cliError still clear.
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
         "共通基盤", "明細一括作成マスタアクセスクラス", "明細一括作成マスタより管理物情報を作成" & " Start")
        Dim dtLTI_MNGITEMINFO_IMP As datLTI_MNGITEMINFO_IMP = Nothing
        Dim strCsvItemName As String = String.Empty
        Dim pstrMngStatus_CdDef As String = String.Empty
        Try
            If Me.cliLTM_MNGITEMMNGSTATUS Is Nothing Then
                Me.cliLTM_MNGITEMMNGSTATUS = New clsLTM_MNGITEMMNGSTATUS
            End If
            If Me.cliLTM_MNGITEMKEEPLCT Is Nothing Then
                Me.cliLTM_MNGITEMKEEPLCT = New clsLTM_MNGITEMKEEPLCT
            End If

            Me.EnumMngItemStat_Fix3 = MngItemStat_Fix3
            Me.EnumMngItemKeepLct_Fix2 = MngItemKeepLct_Fix2


            Me.rowLTM_MNGITEM_DEFINITION = rowMngItem_Definition

            dtLTI_MNGITEMINFO_IMP = New datLTI_MNGITEMINFO_IMP()

            dtLTI_MNGITEMINFO_IMP.Item("PATIENT_NO") = strPatient_No
            dtLTI_MNGITEMINFO_IMP.Item("MNGITEM_CD") = rowMngItem_Definition.Item("MNGITEM_CD").ToString
            cliError.clear()

            'Nextの指定がある場合、テキストまたは実行文の値が編集されている場合は
            '初期値を返す
            For Each cliItems As clsItems In Me.LTI_MngItem
                Me.CurrentItems = cliItems
                If cliItems.DefFlagName Is Nothing _
                    OrElse rowMngItem_Definition.Item(cliItems.DefFlagName).ToString = CStr(0) _
                    OrElse String.IsNullOrEmpty(rowMngItem_Definition.Item(cliItems.DefFlagName).ToString) Then
                    If cliItems.DefNextFunc Is Nothing Then
                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowMngItem_Definition.Item(cliItems.DefItemName).ToString
                    Else
                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = execFuncValue(cliItems.DefNextFunc.FuncName)
                    End If
                Else
                    Dim blnCsvSetting As Boolean = False
                    If Not htCsvFileRec Is Nothing Then
                        ' Fields that GetCsvItemName_basic maps to Nothing skip the CSV step;
                        ' every field except the two division fields and FIRSTRECEIVING_DT is such
                        ' a field.
                        strCsvItemName = GetCsvItemName_basic(cliItems.ItemName)
                        If Not (strCsvItemName Is Nothing) Then
                            If strCsvItemName <> String.Empty Then
                                If Not String.IsNullOrEmpty(CStr(htCsvFileRec.Item(strCsvItemName))) Then
                                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = htCsvFileRec.Item(strCsvItemName).ToString
                                    blnCsvSetting = True
                                End If

                            End If
                        End If
                    End If
                    If Not blnCsvSetting Then

                        ' Fallback by field name; LASTDEPT_CD and LASTHSPVST_DT are the only
                        ' basic-info columns used.
                        Select Case cliItems.ItemName
                            Case "DIV1_CD"
                                ' The Select Case below runs either way and can replace this empty
                                ' value.
                                If String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1TITLE").ToString) Then
                                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                End If
                                ' Select Case compares the row's Object value with the enum
                                ' members through late-bound conversion. A text flag that matches
                                ' none of the three members leaves the field as it was.
                                Select Case Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1TEXT_FLG")
                                    Case TELREMEX.clsConst.Enum_DivType_Flg.Cmb_Type
                                        ' Only a stored code equal to LastDept
                                        ' takes the value from basic info; other codes give an
                                        ' empty value.
                                        If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1_CD").ToString = CStr(TELREMEX.clsConst.Enum_MngDefMstGetFrom.LastDept) Then

                                            If Not (rowdtBasicinfo Is Nothing) Then
                                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowdtBasicinfo.Item("LASTDEPT_CD").ToString
                                            Else
                                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                            End If
                                        Else
                                            dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                        End If
                                    Case TELREMEX.clsConst.Enum_DivType_Flg.Txt_Type
                                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                    Case TELREMEX.clsConst.Enum_DivType_Flg.Date_Type
                                        ' A stored code of LastHspVst takes LASTHSPVST_DT as it
                                        ' stands, without date normalisation; any other stored
                                        ' code gives an empty value, so no fixed date default
                                        ' applies on this path.
                                        If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1_CD").ToString = CStr(TELREMEX.clsConst.Enum_MngDefDate.LastHspVst) Then
                                            If Not (rowdtBasicinfo Is Nothing) Then
                                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowdtBasicinfo.Item("LASTHSPVST_DT").ToString
                                            Else
                                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                            End If
                                        Else
                                            dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                        End If
                                End Select
                            Case "DIV2_CD"
                                If String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2TITLE").ToString) Then
                                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                End If
                                Select Case Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2TEXT_FLG")
                                    Case TELREMEX.clsConst.Enum_DivType_Flg.Cmb_Type
                                        If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2_CD").ToString = CStr(TELREMEX.clsConst.Enum_MngDefMstGetFrom.LastDept) Then
                                            If Not rowdtBasicinfo Is Nothing Then
                                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowdtBasicinfo.Item("LASTDEPT_CD").ToString
                                            Else
                                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                            End If
                                        Else
                                            dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                        End If
                                    Case TELREMEX.clsConst.Enum_DivType_Flg.Txt_Type
                                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                    Case TELREMEX.clsConst.Enum_DivType_Flg.Date_Type
                                        If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2_CD").ToString = CStr(TELREMEX.clsConst.Enum_MngDefDate.LastHspVst) Then
                                            If Not rowdtBasicinfo Is Nothing Then
                                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowdtBasicinfo.Item("LASTHSPVST_DT").ToString
                                            Else
                                                dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                            End If
                                        Else
                                            dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                        End If
                                End Select

                            Case "FIRSTRECEIVING_DT"
                                ' Same rule for FIRSTRECEIVING_DT: only LastHspVst takes the
                                ' basic-info date.
                                If Me.rowLTM_MNGITEM_DEFINITION.Item("FIRSTRECEIVING_DT").ToString = CStr(TELREMEX.clsConst.Enum_MngDefDate.LastHspVst) _
                                    Then
                                    If Not rowdtBasicinfo Is Nothing Then
                                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = rowdtBasicinfo.Item("LASTHSPVST_DT").ToString
                                    Else
                                        dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty
                                    End If
                                Else
                                    dtLTI_MNGITEMINFO_IMP.Item(cliItems.ItemName) = String.Empty

                                End If
                            Case Else
                                ' Any other flagged field ends the whole call with Nothing, before
                                ' the remaining fields are processed.
                                Return Nothing

                        End Select
                    End If
                End If
            Next

            ' Replaces the value from the loop with the raw stored status. The status default
            ' lookup therefore does not reach the result, and an empty stored status fails the
            ' check below.
            dtLTI_MNGITEMINFO_IMP.Item("MNGSTATUS_CD") = rowMngItem_Definition.Item("MNGSTATUS_CD").ToString

            ''区分１
            If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1TITLE").ToString) Then
                If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1TEXT_FLG").ToString = CStr(TELREMEX.clsConst.Enum_DivType_Flg.Date_Type) _
                    Then
                    If Not String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DIV1_CD) AndAlso (Not IsDate(dtLTI_MNGITEMINFO_IMP.DIV1_CD) Or dtLTI_MNGITEMINFO_IMP.DIV1_CD <= "1868/10/22") Then
                        cliError.ERR_FLG = "1"
                        cliError.ERR_CD = "E0030"
                        cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"日付項目", "日付以外のデータ", Nothing}) & "[" & dtLTI_MNGITEMINFO_IMP.DIV1_CD & "]"
                        Return dtLTI_MNGITEMINFO_IMP
                    End If
                End If
            End If
            ''区分２
            If Not String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2TITLE").ToString) Then
                If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2TEXT_FLG").ToString = CStr(TELREMEX.clsConst.Enum_DivType_Flg.Date_Type) _
                    Then
                    If Not String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DIV2_CD) AndAlso (Not IsDate(dtLTI_MNGITEMINFO_IMP.DIV2_CD) Or dtLTI_MNGITEMINFO_IMP.DIV2_CD <= "1868/10/22") Then
                        cliError.ERR_FLG = "1"
                        cliError.ERR_CD = "E0030"
                        cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"日付項目", "日付以外のデータ", Nothing}) & "[" & dtLTI_MNGITEMINFO_IMP.DIV2_CD & "]"
                        Return dtLTI_MNGITEMINFO_IMP
                    End If
                End If
            End If


            ''日付１必須チェック
            If CDbl(Me.rowLTM_MNGITEM_DEFINITION.Item("DATE1NEED_FLG").ToString) = TELREMEX.clsConst.Enum_Required_Flg.Required Then
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DATE1) Then
                    cliError.ERR_FLG = "1"
                    cliError.ERR_CD = "E0001"
                    cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD) & "[日付１]"
                    Return dtLTI_MNGITEMINFO_IMP
                End If
            End If

            ''日付２必須チェック
            If CDbl(Me.rowLTM_MNGITEM_DEFINITION.Item("DATE2NEED_FLG").ToString) = TELREMEX.clsConst.Enum_Required_Flg.Required Then
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.DATE2) Then
                    cliError.ERR_FLG = "1"
                    cliError.ERR_CD = "E0001"
                    cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD) & "[日付２]"
                    Return dtLTI_MNGITEMINFO_IMP
                End If
            End If

            ''物番号必須チェック
            If CDbl(Me.rowLTM_MNGITEM_DEFINITION.Item("BYOREKINONEED_FLG").ToString) = TELREMEX.clsConst.Enum_Required_Flg.Required Then
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.BYOREKI_NO) Then
                    cliError.ERR_FLG = "1"
                    cliError.ERR_CD = "E0001"
                    cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD) & "[物番号]"
                    Return dtLTI_MNGITEMINFO_IMP
                End If
            End If

            '管理状況コード
            If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.MNGSTATUS_CD) Then
                cliError.ERR_FLG = "1"
                cliError.ERR_CD = "E0003"
                cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"管理状況コードが設定できない", "登録", Nothing})

                Return dtLTI_MNGITEMINFO_IMP
            Else
                '管理状況コードにより、初回受領日を空白にする。
                If String.IsNullOrEmpty(dtLTI_MNGITEMINFO_IMP.FIRSTRECEIVING_DT) Then
                    Dim rowLTM_MNGITEM_MNGSTATUS As DataRow = cliLTM_MNGITEMMNGSTATUS.getDataRowFromMngStatus_Cd(dtLTI_MNGITEMINFO_IMP.MNGITEM_CD, dtLTI_MNGITEMINFO_IMP.MNGSTATUS_CD)
                    If rowLTM_MNGITEM_MNGSTATUS Is Nothing OrElse _
                        Not (rowLTM_MNGITEM_MNGSTATUS.Item("FIXED_CD2").ToString = CStr(TELREMEX.clsConst.Enum_MngItemStat_Fix2.NotLendable) AndAlso rowLTM_MNGITEM_MNGSTATUS.Item("FIXED_CD1").ToString <> CStr(TELREMEX.clsConst.Enum_MngItemStat_Fix1.WhenLending)) _
                        Then
                        cliError.ERR_FLG = "1"
                        cliError.ERR_CD = "E0003"
                        cliError.MESSAGE = cliClsMsg.getMessage(cliError.ERR_CD, New String() {"貸出不可でないか貸出中の", "初回受領日を空白では登録", Nothing})

                        Return dtLTI_MNGITEMINFO_IMP
                    End If

                Else
                    'デフォルトが指定されている場合かつ管理状況の値が、デフォルトの場合
                    'デフォルトの管理状況コードを取得
                    pstrMngStatus_CdDef = cliLTM_MNGITEMMNGSTATUS.getDefaultMngStatus_Cd(dtLTI_MNGITEMINFO_IMP.MNGITEM_CD, TELREMEX.clsConst.Enum_MngItemStat_Fix3.NotReciving)
                    If dtLTI_MNGITEMINFO_IMP.MNGSTATUS_CD = pstrMngStatus_CdDef Then
                        dtLTI_MNGITEMINFO_IMP.FIRSTRECEIVING_DT = String.Empty
                    End If
                End If

            End If

            dtLTI_MNGITEMINFO_IMP.LASTRECEIVING_DT = dtLTI_MNGITEMINFO_IMP.FIRSTRECEIVING_DT

            Return dtLTI_MNGITEMINFO_IMP
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Maps an output field to the CSV column that can supply it. It returns Nothing for fields
    ''' with no CSV source, and String.Empty when the definition selects no usable column. It reads
    ''' htCsvFileRec, which must not be Nothing, and its division and date branches read
    ''' CurrentItems through the Sel methods.
    ''' </summary>
    Public Function GetCsvItemName(ByVal strItemName As String) As String
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
         "共通基盤", "明細一括作成マスタアクセスクラス", "管理物情報項目名よりＣＳＶファイル項目名称取得" & " Start")
        Dim cliNextFunc As clsNextFunc = Nothing
        Try
            Select Case strItemName
                Case "BYOREKI_NO"
                    ' The Object comparison with the DATA_TYPE entry is late bound; only data type
                    ' C switches to the TO_DEPT_ column.
                    If Me.htCsvFileRec.Item("DATA_TYPE") <> CST_DATA_TYPE_C Then
                        Return "BYOREKI_NO"
                    Else
                        Return "TO_DEPT_BYOREKI_NO"
                    End If

                Case "DOCTOR_CD"
                    If Me.htCsvFileRec.Item("DATA_TYPE") <> CST_DATA_TYPE_C Then
                        Return "DOCTOR_CD"
                    Else
                        Return "TO_DEPT_DOCTOR_CD"
                    End If
                ' Division fields follow their text flag. The combo branch accepts only combo code
                ' 0 (DEPT_CD), and the text branch only code 0 (BYOREKI_NO).
                Case "DIV1_CD", "DIV2_CD"
                    cliNextFunc = FuncSelTextFlag()
                    If cliNextFunc Is Nothing Then
                        Return String.Empty
                    End If
                    Select Case cliNextFunc.SelValue
                        Case TELREMEX.clsConst.Enum_DivType_Flg.Cmb_Type ''初期値
                            cliNextFunc = FuncSelCmb()
                            If cliNextFunc Is Nothing Then
                                Return String.Empty
                            End If
                            Select Case cliNextFunc.SelValue
                                Case 0
                                    Return "DEPT_CD"
                                Case Else
                                    Return String.Empty
                            End Select

                        Case TELREMEX.clsConst.Enum_DivType_Flg.Date_Type ''日付
                            ' The recursive call with DATE1 still reads the division field's own
                            ' stored code, because CurrentItems is unchanged; the date branch then
                            ' picks HSP_DT for 0 or OUT_HSP_DT for 1.
                            Return GetCsvItemName("DATE1")
                        Case TELREMEX.clsConst.Enum_DivType_Flg.Txt_Type ''実行文
                            cliNextFunc = FuncSelText()
                            If cliNextFunc Is Nothing Then
                                Return String.Empty
                            End If
                            Select Case cliNextFunc.SelValue
                                Case 0
                                    Return "BYOREKI_NO"
                                Case Else
                                    Return String.Empty
                            End Select
                        Case Else
                            Return String.Empty

                    End Select

                ' The date step is called directly, so UNIT_CD is ignored here. For example, DATE2
                ' stored as "1" gives OUT_HSP_DT, while "2" gives an empty name, so no CSV value
                ' is used.
                Case "DATE1", "DATE2", "FIRSTRECEIVING_DT"
                    cliNextFunc = FuncSelHspDate()
                    If cliNextFunc Is Nothing Then
                        Return String.Empty
                    End If
                    If cliNextFunc.SelValue = 0 Then
                        Return "HSP_DT"
                    ElseIf cliNextFunc.SelValue = 1 Then
                        Return "OUT_HSP_DT"
                    Else
                        Return String.Empty
                    End If

                ' Combo fields always map to DEPT_CD, whatever their stored code.
                Case "MNGITEMCMB1", "MNGITEMCMB2"
                    Return "DEPT_CD"

            End Select
            Return Nothing
        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' Counterpart for the basic-info path: only DIV1_CD, DIV2_CD and FIRSTRECEIVING_DT can have a
    ''' CSV column, which is LASTHSPVST_DT when the stored code selects one, and every other field
    ''' returns Nothing. A division field without a title, or with a text flag that matches none of
    ''' the three types, returns an empty name.
    ''' </summary>
    Public Function GetCsvItemName_basic(ByVal strItemName As String) As String
        Call TELREMEX.clsSysMst.logEx(TELREMEX.clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodBase.GetCurrentMethod.Name, _
         "共通基盤", "明細一括作成マスタアクセスクラス", "管理物情報項目名よりＣＳＶファイル項目名称取得" & " Start")
        Dim cliNextFunc As clsNextFunc = Nothing
        Try
            Select Case strItemName
                Case "DIV1_CD"
                    If String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1TITLE").ToString) Then
                        Return String.Empty
                    End If
                    Select Case Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1TEXT_FLG")
                        Case TELREMEX.clsConst.Enum_DivType_Flg.Cmb_Type
                            If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1_CD").ToString = CStr(TELREMEX.clsConst.Enum_MngDefMstGetFrom.LastDept) Then
                                Return "LASTHSPVST_DT"
                            Else
                                Return String.Empty
                            End If
                        Case TELREMEX.clsConst.Enum_DivType_Flg.Txt_Type
                            Return String.Empty
                        Case TELREMEX.clsConst.Enum_DivType_Flg.Date_Type
                            If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV1_CD").ToString = CStr(TELREMEX.clsConst.Enum_MngDefDate.LastHspVst) Then
                                Return "LASTHSPVST_DT"
                            Else
                                Return String.Empty
                            End If
                    End Select

                Case "DIV2_CD"
                    If String.IsNullOrEmpty(Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2TITLE").ToString) Then
                        Return String.Empty
                    End If
                    Select Case Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2TEXT_FLG")
                        Case TELREMEX.clsConst.Enum_DivType_Flg.Cmb_Type
                            If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2_CD").ToString = CStr(TELREMEX.clsConst.Enum_MngDefMstGetFrom.LastDept) Then
                                Return "LASTHSPVST_DT"
                            Else
                                Return String.Empty
                            End If
                        Case TELREMEX.clsConst.Enum_DivType_Flg.Txt_Type
                            Return String.Empty
                        Case TELREMEX.clsConst.Enum_DivType_Flg.Date_Type
                            If Me.rowLTM_MNGITEM_DEFINITION.Item("DIV2_CD").ToString = CStr(TELREMEX.clsConst.Enum_MngDefDate.LastHspVst) Then
                                Return "LASTHSPVST_DT"
                            Else
                                Return String.Empty
                            End If
                    End Select

                Case "FIRSTRECEIVING_DT"
                    If Me.rowLTM_MNGITEM_DEFINITION.Item("FIRSTRECEIVING_DT").ToString = CStr(TELREMEX.clsConst.Enum_MngDefDate.LastHspVst) _
                        Then
                        Return "LASTHSPVST_DT"
                    Else
                        Return String.Empty

                    End If
                Case Else
                    Return Nothing

            End Select
            Return String.Empty
        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' Finds LORRIRIA_HSP rows for a patient, optionally narrowed by department, HSP_DT and
    ''' OUT_HSP_DT. Empty arguments add no filter, and the history number -1 means no history
    ''' filter.
    ''' </summary>
    Public Function getHsp(ByVal pDb As TELREMEX.clsDB _
        , ByVal strPatient_No As String _
        , ByVal strDept_Cd As String _
        , ByVal strHsp_Dt As String _
        , ByVal strOut_Hsp_Dt As String) As DataTable

        Try
            Return getHspMain(pDb, strPatient_No, strDept_Cd, strHsp_Dt, strOut_Hsp_Dt, -1, False, False)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Finds the row with one history number; passing -1 removes that filter and returns all rows
    ''' for the patient.
    ''' </summary>
    Public Function getHspPrimary(ByVal pDb As TELREMEX.clsDB _
                                    , ByVal strPatient_No As String _
                                    , ByVal iHsp_History_no As Integer) As Object
        Try
            Return getHspMain(pDb, strPatient_No, Nothing, Nothing, Nothing, iHsp_History_no, False, False)
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns every row for the patient, optionally only those whose HSP_DT or OUT_HSP_DT is not
    ''' NULL.
    ''' </summary>
    Public Function getHspDefault(ByVal pDb As TELREMEX.clsDB _
                                , ByVal strPatient_No As String _
                                , ByVal bHsp_Dt_NotNull As Boolean _
                                , ByVal bOut_Hsp_Dt_NotNull As Boolean) As DataTable
        Try
            Return getHspMain(pDb, strPatient_No, Nothing, Nothing, Nothing, -1, bHsp_Dt_NotNull, bOut_Hsp_Dt_NotNull)
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Builds the WHERE clause from whichever filters are present and then declares exactly the
    ''' matching parameters, so each placeholder in the SQL has a parameter. The same conditions are
    ''' tested in both places and must stay in step. Rows come back ordered by patient and history
    ''' number.
    ''' </summary>
    Private Function getHspMain(ByVal pDb As TELREMEX.clsDB _
                                  , ByVal strPatient_No As String _
                                  , ByVal strDept_Cd As String _
                                  , ByVal strHsp_Dt As String _
                                  , ByVal strOut_Hsp_Dt As String _
                                  , ByVal iHsp_History_no As Integer _
                                  , ByVal bHsp_Dt_NotNull As Boolean _
                                  , ByVal bOut_Hsp_Dt_NotNull As Boolean) As DataTable

        Dim tmpTbl As DataTable = Nothing
        Dim strSQL As String = String.Empty

        Try
            tmpTbl = New DataTable

            strSQL = "SELECT" & _
                " PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, DOCTOR_CD, HSP_CNL_CD, READMISSION_FLG," & _
                " HSP_AIM_CD, HSP_FORM_CD, HSP_DT, HSP_TIME, HSP_AGE, HSP_MONTH_AGE, HSP_DAY_AGE, OUT_HSP_DT, OUT_HSP_TIME, OUT_HSP_AGE," & _
                " OUT_HSP_MONTH_AGE, OUT_HSP_DAY_AGE, OUT_HSP_CNL_CD, OUT_HSP_OUTCOME_CD, HSP_DAYS, CHANGE_DEPT_CHK, HOLD_DEPT_CHK," & _
                " TAKE_AMBULANCE_CHK, PLAN_EMERGENCY_CD, CLINICAL_TRIAL_CHK, LAST_SELF_OTHER_HSP_DIV, LAST_OUT_HSP_DT, DPC_NO," & _
                " TOTAL_MED_COST, MED_COST_COUNT, EXCLUDE_STATISTICS_FLG, SAME_DISEASE_LAST_HSP_DT, REMARKS, HSP_INFECTION_CHK," & _
                " HSP_FREEITEM1, HSP_FREEITEM2, HSP_FREEITEM3, HSP_FREEITEM4, HSP_FREEITEM5, HSP_FREEITEM6, DISEASE_READMISSION_FLG," & _
                " STATURE, WEIGHT, TIME_OUT_FLG, DATA_CAPTURE_DT, NEW_REG_DT" & _
                " FROM LORRIRIA_HSP" & _
                " WHERE PATIENT_NO = @PATIENT_NO"

            If Not String.IsNullOrEmpty(strDept_Cd) Then
                strSQL &= "   AND DEPT_CD = @DEPT_CD"
            End If
            If Not String.IsNullOrEmpty(strHsp_Dt) Then
                strSQL &= "   AND HSP_DT = @HSP_DT"
            End If
            ' The NOT NULL filters need no parameter.
            If bHsp_Dt_NotNull Then
                strSQL &= "   AND HSP_DT IS NOT NULL"
            End If
            If bOut_Hsp_Dt_NotNull Then
                strSQL &= "   AND OUT_HSP_DT IS NOT NULL"
            End If
            ' -1 is the sentinel for no history filter, so a history number of -1 itself cannot be
            ' searched for.
            If Not iHsp_History_no = -1 Then
                strSQL &= "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
            End If
            If Not String.IsNullOrEmpty(strOut_Hsp_Dt) Then
                strSQL &= "   AND OUT_HSP_DT = @OUT_HSP_DT"
            End If

            strSQL &= " ORDER BY PATIENT_NO, HSP_HISTORY_NO"

            pDb.setSQLDa(strSQL, False)

            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", strPatient_No)

            If Not String.IsNullOrEmpty(strDept_Cd) Then
                pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DEPT_CD", strDept_Cd)
            End If
            If Not String.IsNullOrEmpty(strHsp_Dt) Then
                ' The date arguments are declared as NVarChar, so they are sent as the caller's
                ' text.
                pDb.setParamDa("@HSP_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@HSP_DT", strHsp_Dt)
            End If
            If Not String.IsNullOrEmpty(strOut_Hsp_Dt) Then
                pDb.setParamDa("@OUT_HSP_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@OUT_HSP_DT", strOut_Hsp_Dt)
            End If
            If Not iHsp_History_no = -1 Then
                pDb.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                pDb.setValDa("@HSP_HISTORY_NO", iHsp_History_no, False)
            End If
            pDb.execQueryDa(tmpTbl)

            Return tmpTbl

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same as getHsp for LORRIRIA_CH, filtering on START_DT and END_DT; it passes -1 for both the
    ''' history and the CH number, so neither is filtered.
    ''' </summary>
    Public Function getCh(ByVal pDb As TELREMEX.clsDB _
        , ByVal strPatient_No As String _
        , ByVal strDept_Cd As String _
        , ByVal strStart_Dt As String _
        , ByVal strEnd_Dt As String) As DataTable

        Try
            Return getChMain(pDb, strPatient_No, strDept_Cd, strStart_Dt, strEnd_Dt, -1, -1, False, False)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Selects by history and CH number; -1 in either removes that filter.
    ''' </summary>
    Public Function getChPrimary(ByVal pDb As TELREMEX.clsDB _
                                , ByVal strPatient_No As String _
                                , ByVal iHsp_Histroy_no As Integer _
                                , ByVal iCh_No As Integer) As DataTable
        Try
            Return getChMain(pDb, strPatient_No, Nothing, Nothing, Nothing, iHsp_Histroy_no, iCh_No, False, False)
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Passes -1 for both numbers, so only the patient and the two flag filters apply.
    ''' </summary>
    Public Function getChDefault(ByVal pDb As TELREMEX.clsDB _
                                 , ByVal strPatient_No As String _
                                 , ByVal bHsp_Flg As Boolean _
                                 , ByVal bOut_Hsp_Flg As Boolean) As DataTable
        Try
            Return getChMain(pDb, strPatient_No, Nothing, Nothing, Nothing, -1, -1, bHsp_Flg, bOut_Hsp_Flg)
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Same structure as getHspMain. The two flags only narrow the result to rows where the
    ''' column equals CheckOn; passing False does not select rows where it is false.
    ''' </summary>
    Private Function getChMain(ByVal pDb As TELREMEX.clsDB _
                                , ByVal strPatient_No As String _
                                , ByVal strDept_Cd As String _
                                , ByVal strStart_Dt As String _
                                , ByVal strEnd_Dt As String _
                                , ByVal iHsp_History_no As Integer _
                                , ByVal iCh_No As Integer _
                                , ByVal bHsp_Flg As Boolean _
                                , ByVal bOut_Hsp_Flg As Boolean) As DataTable

        Dim tmpTbl As DataTable = Nothing
        Dim strSQL As String = String.Empty

        Try
            tmpTbl = New DataTable

            strSQL = "SELECT" & _
                     " PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, DOCTOR_CD, HSP_FLG, OUT_HSP_FLG, MAIN_DPM_FLG, ZIP_CD, AREA_CD, ADDRESS_NM, TELNUMBER, READMISSION_FLG, HSP_AIM_CD, HSP_FORM_CD, INTRODUCED_CD, INTRODUCED_NM, INTRODUCED_DOCTOR_NM, INTRODUCED_REMARKS, REFERENCE_CD, REFERENCE_NM, REFERENCE_DOCTOR_NM, REFERENCE_REMARKS, START_CNL_CD, START_DT, START_TIME, START_AGE, START_MONTH_AGE, START_DAY_AGE, END_DT, END_TIME, END_AGE, END_MONTH_AGE, END_DAY_AGE, HSP_DAYS, END_CNL_CD, END_OUTCOME_CD, STATURE, WEIGHT," & _
                     " INSURANCE_CD1, INSURANCE_CD2, INSURANCE_CD3, CURRENT_JOB_CD, FIRST_DIAGNOSIS_DT, OTHER_DEPT_CHK, BLOOD_TRAN_CHK, OPE_CHK, DPC_CD, TOTAL_MED_COST, INFECTION1, INFECTION2, INFECTION3, INFECTION4, INFECTION5, INFECTION6, OTHER_INFECTION, ALLERGY1, ALLERGY2, ALLERGY3, ALLERGY4, ALLERGY5, ALLERGY6, OTHER_ALLERGY, LAST_OUT_HSP_DT, LAST_SELF_OTHER_HSP_DIV, COMMENT, EXCLUDE_STATISTICS_FLG," & _
                     " REG_STATUS_CD, REG_FINISHED_DT, REG_PERSON_CD, DISEASE_COUNT, OPE_COUNT, CARE_COUNT, TEST_COUNT, ASST_ITM1_COUNT, ASST_ITM2_COUNT, CB_COUNT, EMERGENCY_COUNT, OTHER_DEPT_COUNT, MED_COST_COUNT, HOUSEHOLDER_NM, RELATION_CD, TAKE_AMBULANCE_CHK, PLAN_EMERGENCY_CD, CLINICAL_TRIAL_CHK, CNR_REG_COUNT, CNR_REG_EXPECTED_COUNT, SAME_DISEASE_LAST_HSP_DT, REMARKS, HSP_INFECTION_CHK, DISEASE_READMISSION_FLG, PATH_COUNT, PAST_JOB_CD, LIVE_TOGETHER_STATE_CD, INTRODUCTION_CHK," & _
                     " TIME_OUT_FLG, DATA_CAPTURE_DT, NEW_REG_DT" & _
                     " FROM LORRIRIA_CH" & _
                     " WHERE PATIENT_NO = @PATIENT_NO"

            If Not String.IsNullOrEmpty(strDept_Cd) Then
                strSQL &= "   AND DEPT_CD = @DEPT_CD"
            End If
            If Not String.IsNullOrEmpty(strStart_Dt) Then
                strSQL &= "   AND START_DT = @START_DT"
            End If
            If Not String.IsNullOrEmpty(strEnd_Dt) Then
                strSQL &= "   AND END_DT = @END_DT"
            End If
            If Not iHsp_History_no = -1 Then
                strSQL &= "   AND HSP_HISTORY_NO = @HSP_HISTORY_NO"
            End If
            If Not iCh_No = -1 Then
                strSQL &= "   AND CH_NO = @CH_NO"
            End If
            If bHsp_Flg Then
                strSQL &= "   AND HSP_FLG = @HSP_FLG"
            End If
            If bOut_Hsp_Flg Then
                strSQL &= "   AND OUT_HSP_FLG = @OUT_HSP_FLG"
            End If


            ' Ordering by CH_NO within each history number keeps the rows in a stable order for
            ' callers that take the first row.
            strSQL &= " ORDER BY PATIENT_NO, HSP_HISTORY_NO, CH_NO"
            pDb.setSQLDa(strSQL, False)

            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", strPatient_No)

            If Not String.IsNullOrEmpty(strDept_Cd) Then
                pDb.setParamDa("@DEPT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@DEPT_CD", strDept_Cd)
            End If
            If Not String.IsNullOrEmpty(strStart_Dt) Then
                pDb.setParamDa("@START_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@START_DT", strStart_Dt)
            End If
            If Not String.IsNullOrEmpty(strEnd_Dt) Then
                pDb.setParamDa("@END_DT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                pDb.setValDa("@END_DT", strEnd_Dt)
            End If
            If Not iHsp_History_no = -1 Then
                pDb.setParamDa("@HSP_HISTORY_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                pDb.setValDa("@HSP_HISTORY_NO", iHsp_History_no, False)
            End If
            If Not iCh_No = -1 Then
                pDb.setParamDa("@CH_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                pDb.setValDa("@CH_NO", iCh_No, False)
            End If
            ' The flag filters compare with the CheckOn value, sent as an integer parameter.
            If bHsp_Flg Then
                pDb.setParamDa("@HSP_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                pDb.setValDa("@HSP_FLG", TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn)
            End If
            If bOut_Hsp_Flg Then
                pDb.setParamDa("@OUT_HSP_FLG", TELREMEX.clsDB.Enum_dbType.dbInt)
                pDb.setValDa("@OUT_HSP_FLG", TELREMEX.clsConst.Enum_CheckBox_Flg.CheckOn)
            End If
            pDb.execQueryDa(tmpTbl)

            Return tmpTbl

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 患者検索
    ''' </summary>
    ''' <param name="strPatient_No">患者ＩＤ</param>
    Public Function getPatient(ByVal pDb As TELREMEX.clsDB _
        , ByVal strPatient_No As String) As DataTable
        ' Returns the basic-info rows for one patient number; an unknown number gives an empty
        ' table. Its columns include LASTDEPT_CD and LASTHSPVST_DT, the two that
        ' getMngItemInfo_FromDefinition_basic reads from its basic-info row.
        Dim tmpTbl As DataTable = Nothing
        Dim strSQL As String = String.Empty

        Try
            tmpTbl = New DataTable

            strSQL = "SELECT PATIENT_NO, PATIENT_NM, PATIENT_KNM, PREVIOUS1_NM, PREVIOUS1_KNM, PREVIOUS2_NM, " & _
                    "PREVIOUS2_KNM, GENDER_CD, BIRTH_DT, BLOODTYPE_CD, RH_CD, BLOOD_TRAN_CHK, RELATION_PATIENT_NO, " & _
                    "SMOKING_CHK, SMOKING_START_AGE, SMOKING_END_AGE, SMOKING_COUNT, SMOKING_AGE, DRINKING_CHK, " & _
                    "PREGNANCY_CHK, PREGNANCY_COUNT, CB_CHK, CB_COUNT, MENARCHE_AGE, MENOPAUSE_AGE, REMARKS, " & _
                    "FIRSTHSPVST_DT, LASTHSPVST_DT, LASTDEPT_CD, LASTLEFTHSP_DT, NATIONALITY_CD, DOMICILE_ADDRESS_CD, " & _
                    "DOMICILE_ADDRESS, CONTACT_PATIENT_NM, CONTACT_RELATION, CONTACT_ZIP_CD, CONTACT_TELNUMBER, CONTACT_ADDRESS" & _
                    " FROM QUAVOTEC_BASICINFO" & _
                    " WHERE PATIENT_NO = @PATIENT_NO"

            pDb.setSQLDa(strSQL, False)

            pDb.setParamDa("@PATIENT_NO", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
            pDb.setValDa("@PATIENT_NO", strPatient_No)

            pDb.execQueryDa(tmpTbl)

            Return tmpTbl

        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
