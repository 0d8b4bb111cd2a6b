' Exports a database query result to a new workbook built from a report template, and serves as
' the base class that screen-specific exporters override. exeExcel drives the run: it resolves the
' output file, checks the template settings and sheets, then calls getData, which builds search
' work tables from the grid and runs the subclass SQL with shared parameters. It then copies the
' template sheets into a fresh book and calls setSheet to fill the パラメータ and データ sheets. Last, it
' runs the template's Run_PageSet macro, saves the book and shows it. Subclasses supply
' getSelectSql and getHeader, and can set a, LendParam and addParam before exeExcel is called.
Imports TELREMEX
Imports TELREMEX.clsConst
Imports TELREMEX.clsSysMst

Public Class MRP000E010 : Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject : Implements IDisposable
    ''' <summary>
    ''' Passed as the class label to every logEx call in this class, so all debug log lines from
    ''' derived exporters share one label.
    ''' </summary>
    Private Const CST_LOG_CLASS As String = "EXCEL出力継承元クラス"
    ''' <summary>
    ''' Used for the settings lookup (by its Name), for messages, and as the owner when the finished
    ''' workbook is made visible.
    ''' </summary>
    Protected pForm As frmBase = Nothing
    Protected pDgv As DataGridView = Nothing
    ''' <summary>
    ''' Full template path. It is read three times: for its sheet names, as a key for the
    ''' print-setting lookup, and as the book whose sheets are copied.
    ''' </summary>
    Protected pTempFile As String = Nothing
    Protected pPutPath As String = Nothing
    ''' <summary>
    ''' Replaced in exeExcel by the result of com.getFileName, and that normalised name is also what
    ''' setParamSheet writes into the parameter sheet.
    ''' </summary>
    Protected pPutName As String = Nothing
    ''' <summary>
    ''' When False, cnvDt2Ary masks the patient name, address and phone columns; when True, their
    ''' values are exported as stored.
    ''' </summary>
    Protected pPrivacy As Boolean = False

    'Disposeメソッドの追加
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Only clears references. The class holds no handles of its own, and the Excel wrappers
        ' are disposed by their Using blocks in exeExcel.
        If disposing Then
            'マネージリソースの解放処理をここに記述
            pForm = Nothing
            pDgv = Nothing
            pTempFile = Nothing
            pPutName = Nothing
            pPutPath = Nothing
            ' Assigning Nothing to a Boolean resets it to False.
            pPrivacy = Nothing
            a = Nothing
        End If
    End Sub
    'Dispose
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Runs the managed cleanup and then suppresses finalization, so a disposed instance is not
        ' finalized again.
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    Private _LendParam As Boolean = False
    Protected Property LendParam As Boolean
        Get
            Return _LendParam
        End Get
        Set(value As Boolean)
            _LendParam = value
        End Set
    End Property

    ''' <summary>
    ''' When this array holds at least one entry, exeExcel requires every entry to be a sheet name
    ''' in the template before it exports.
    ''' </summary>
    Protected a() As String = Nothing

#Region " 初期処理 "
    '--------------------------------------------------------------------------------
    '機　能：初期処理
    '
    '引　数：Byval pForm As frmBase    :画面クラス
    '        Byval pDgv As DataGridView :グリッドビュー
    '        Byval pTempFile As String  :帳票テンプレートファイル（フルパス）
    '        Byval pPutName As String   :出力ファイル名
    '        Byval pPutPath As string   :出力パス（末尾に"\"がない）
    '
    '戻り値：無し
    '--------------------------------------------------------------------------------
    Public Sub New(ByVal pForm As frmBase _
                    , ByVal pDgv As DataGridView _
                    , ByVal pTempFile As String _
                    , ByVal pPutName As String _
                    , ByVal pPutPath As String _
                    , ByVal pPrivacy As Boolean)

        ' Only stores the arguments; nothing is checked until exeExcel runs. pPutPath may be
        ' Nothing, which makes exeExcel use the default Excel output path.
        Me.pForm = pForm
        Me.pDgv = pDgv
        Me.pTempFile = pTempFile
        Me.pPutName = pPutName
        Me.pPutPath = pPutPath
        Me.pPrivacy = pPrivacy

    End Sub
#End Region

#Region " Excel出力 "

    '**
    '機能：Excel出力処理
    '引数：無し
    '戻値：Boolean - 処理結果
    '**
    Public Overridable Function exeExcel() As Boolean

        ' Returns False after a message for expected failures (missing setting, sheet, folder or
        ' data, or a save error); any other exception is rethrown to the caller.
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, "exeExcel" _
                         , "診療情報管理", CST_LOG_CLASS, "出力・プレビュー処理 START")

        Dim com As BRIVIVEL.clsCom = Nothing
        Dim fnc As BRIVIVEL.clsExcelFunc = Nothing
        Dim Setting As BRIVIVEL.clsXTM_PRINTSETTING_EXCEL = Nothing
        Dim dr As BRIVIVEL.datXTM_PRINTSETTING_EXCEL_OneRec = Nothing
        Dim dt As DataTable = Nothing

        Dim filePath As String = Nothing
        Dim Args() As String = Nothing

        Try
            com = New BRIVIVEL.clsCom()

            pPutName = com.getFileName(pPutName)
            ' With no output path, the library chooses the location; otherwise the path and name
            ' are joined, e.g. "C:\out" and "List" give "C:\out\List.xls".
            If pPutPath Is Nothing Then
                filePath = com.setExcelPutPath(pPutName & ".xls")
            Else
                filePath = My.Computer.FileSystem.CombinePath(pPutPath, pPutName & ".xls")
            End If

            Setting = New BRIVIVEL.clsXTM_PRINTSETTING_EXCEL
            fnc = New BRIVIVEL.clsExcelFunc()

            '帳票テンプレートパス　取得
            dr = Setting.getChkExcelSettingOneRec(pForm.Name, Me.GetType.Name, pTempFile, fnc)
            If dr Is Nothing Then
                Return False
            End If

            '取得対象シートの確認
            If Not a Is Nothing AndAlso 0 < a.Length Then
                If Not chkSheetName(fnc.getSheetNames(pTempFile), a) Then
                    Return False
                End If
            End If

            ' The default Excel folder is checked even when an explicit pPutPath was given.
            If Not System.IO.Directory.Exists(com.getExcelFolder) Then
                showMsgEx("E0003", New String() {"EXCEL出力フォルダが存在しない" _
                                                                , "EXCEL出力" _
                                                                , "必要フォルダ：" & com.getExcelFolder})
                Return False
            End If

            ' Both a missing table and a table with zero rows end the export with message E0004
            ' before Excel is started.
            dt = getData()
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                showMsgEx("E0004")
                Return False
            End If

            ' Above 10000 rows an informational message is shown, but the export still continues
            ' with every row.
            If dt.Rows.Count > 10000 Then
                pForm.showMsg("I0023", 10000, 10001, Nothing)
            End If

            ' The row count goes to the template macro as its only argument. Str prefixes a
            ' positive number with a space, e.g. 250 becomes " 250".
            Args = New String() {Str(dt.Rows.Count)}

            Using xlApp As New BRIVIVEL.clsExcel(False), _
                    xlOBooks As New BRIVIVEL.clsExcelBooks(xlApp, False), _
                        xlOBook As New BRIVIVEL.clsExcelBook(xlOBooks, False)

                ' Any failure inside the workbook steps calls setError on all three wrappers
                ' before rethrowing, while they are still inside their Using block.
                Try
                    Using xlOSheets As New BRIVIVEL.clsExcelSheets(xlOBook), _
                        xlOSheet As New BRIVIVEL.clsExcelSheet

                        ' Reduces the new book to exactly one placeholder sheet. Deleting from the
                        ' last index down to 2 keeps the remaining indexes valid, e.g. with 3
                        ' sheets it deletes 3 and then 2.
                        If xlOSheets.Count = 0 Then
                            xlOSheets.Add()
                        Else
                            For idxCnt As Integer = xlOSheets.Count To 2 Step -1
                                xlOSheet.SetSheet(xlOSheets, idxCnt)
                                xlOSheet.Delete()
                            Next
                        End If
                        ' Sheet 1 is the anchor after which every template sheet is copied.
                        xlOSheet.SetSheet(xlOSheets, 1)

                        ' The template book is opened only long enough to copy all of its sheets
                        ' after the placeholder, and is disposed when this block ends.
                        Using xlTOBook As New BRIVIVEL.clsExcelBook(xlOBooks, pTempFile, True) _
                            , xlTOSheets As New BRIVIVEL.clsExcelSheets(xlTOBook)

                            xlTOSheets.CopyAfterSheets(xlOSheet)
                        End Using
                        ' Removing the placeholder leaves only the template sheets. The template
                        ' must therefore contain sheets named パラメータ and データ and the setting's
                        ' SHEET_NM, because later steps select them by name.
                        xlOSheet.SetSheet(xlOSheets, 1)
                        xlOSheet.Delete()

                        ' posHome (1,1) is the base cell that every offset used by setParamSheet
                        ' and setFormat is measured from.
                        setSheet(xlApp, xlOSheets, xlOSheet, New BRIVIVEL.clsExcel.PosInfo(1, 1), dt)

                        xlOSheet.SetSheet(xlOSheets, "パラメータ")
                        ' Calls the Run_PageSet routine in the パラメータ sheet's code module,
                        ' qualified by the book name, passing the row count in Args.
                        xlApp.MacroRun(xlOBook.getName() & "!" & xlOSheet.getName & ".Run_PageSet", Args)
                        ' Activates the sheet named in the print setting, so that is the sheet the
                        ' user sees when the book opens.
                        xlOSheet.SetSheet(xlOSheets, dr.SHEET_NM)
                        xlOSheet.SheetSelect()
                        xlOSheet.setRightFooter(Nothing)
                        Try
                            ' The book is shown only after a successful save. A COM error during
                            ' the save gives message E0013, marks the wrappers as failed and
                            ' returns False, while other errors propagate.
                            xlOBook.SaveAs(filePath)
                            xlApp.setVisible(True, pForm)
                        Catch exCOM As Runtime.InteropServices.COMException
                            showMsgEx("E0013", New String() {"ファイルの作成", exCOM.Message})
                            xlApp.setError()
                            xlOBooks.setError()
                            xlOBook.setError()
                            Return False
                        Catch ex As Exception
                            Throw
                        End Try

                    End Using
                Catch ex As Exception
                    xlApp.setError()
                    xlOBooks.setError()
                    xlOBook.setError()
                    Throw
                End Try

            End Using

            ' Reached only after every Using block has disposed its Excel wrapper.
            Return True

        Catch ex As Exception
            Throw
        Finally
            com = Nothing
            fnc = Nothing
            dr = Nothing
            Setting = Nothing
            dt = Nothing
            filePath = Nothing
            Args = Nothing
        End Try

    End Function

    ''' <summary>
    ''' ArrayList.IndexOf uses Equals, so each name needs an exact, case-sensitive match. The first
    ''' missing name shows E0003 and returns False, and an empty ChkSheet returns True.
    ''' </summary>
    Protected Overridable Function chkSheetName(ExcelSheet As ArrayList, ChkSheet As String()) As Boolean

        logEx(logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "chkSheetName" _
                , "診療情報管理", CST_LOG_CLASS, "シート存在確認 START")

        Try
            For Each sheet As String In ChkSheet
                If ExcelSheet.IndexOf(sheet) = -1 Then
                    showMsgEx("E0003", New String() {"雛型ファイルが正しくない" _
                                                            , "出力" _
                                                            , Nothing})
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Order matters here. setWork first creates the search work tables on this same connection,
    ''' then the SQL is set, then the shared parameters are bound, then addParam runs, and finally
    ''' execQueryDa fills the table. The returned reference is captured before Finally clears the
    ''' local dt.
    ''' </summary>
    Protected Overridable Function getData() As DataTable

        logEx(logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "getData" _
                    , "診療情報管理", CST_LOG_CLASS, "データ取得 START")

        Dim dt As DataTable = Nothing

        Try
            Using db As New clsDB(ctlConfigData)


                setWork(db, pDgv)

                With db
                    ' The SQL text is set before any parameter is declared; the base getSelectSql
                    ' returns Nothing, so a subclass must supply the query.
                    .setSQLDa(getSelectSql)
                    .setParamDa("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@HOST_NM", CST_HOST_NM)

                    '有効／無効
                    .setParamDa("@FLG_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@FLG_ON", Enum_CheckBox_Flg.CheckOn)

                    '検査コード-On
                    .setParamDa("@CHK_CD_ON", TELREMEX.clsDB.Enum_dbType.dbInt)

                    '検査コード-Off
                    .setParamDa("@CHK_CD_OFF", TELREMEX.clsDB.Enum_dbType.dbInt)
                    ' Both check-code parameters are declared first and given values afterwards;
                    ' each value is tied to its parameter only by its name.
                    .setValDa("@CHK_CD_ON", Enum_Chk.ChkOn)
                    .setValDa("@CHK_CD_OFF", Enum_Chk.ChkOff)

                    '検査名称-On
                    .setParamDa("@CHK_NM_ON", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                    '検査名称-Off
                    .setParamDa("@CHK_NM_OFF", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                    '名称設定
                    dt = getExist()
                    .setValDa("@CHK_NM_ON", clsMRPCOMMON.getDtItem(dt, Enum_Chk.ChkOn))
                    .setValDa("@CHK_NM_OFF", clsMRPCOMMON.getDtItem(dt, Enum_Chk.ChkOff))
                    dt = Nothing


                    ' A new, empty table receives the query result from execQueryDa.
                    dt = New DataTable

                    '検査フラグコード
                    .setParamDa("@FLG_CD_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                    .setValDa("@FLG_CD_ON", Enum_CheckBox_Flg.CheckOn)

                    '検査フラグ名称
                    .setParamDa("@FLG_NM_ON", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                    .setValDa("@FLG_NM_ON", clsMRPCOMMON.getDtItem(getCheckBox, Enum_CheckBox_Flg.CheckOn))


                    ' Binds five lend-item codes, three lend-unit constants and five per-item unit
                    ' codes that the lend-related SQL can reference.
                    If LendParam Then

                        ''''貸出科目用
                        .setParamDa("@LENDITEM_M", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDITEM_S", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDITEM_1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDITEM_2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDITEM_3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@LENDITEM_M", Enum_LendItem.MedicalRecord)
                        .setValDa("@LENDITEM_S", Enum_LendItem.Summary)
                        .setValDa("@LENDITEM_1", Enum_LendItem.LendItem3)
                        .setValDa("@LENDITEM_2", Enum_LendItem.LendItem4)
                        .setValDa("@LENDITEM_3", Enum_LendItem.LendItem5)

                        .setParamDa("@LENDUNIT_VALB", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDUNIT_VALH", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDUNIT_VALC", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setValDa("@LENDUNIT_VALB", Enum_LendUnit.Each_Patient, False)
                        .setValDa("@LENDUNIT_VALH", Enum_LendUnit.Each_Hosp, False)
                        .setValDa("@LENDUNIT_VALC", Enum_LendUnit.Each_Dept, False)

                        .setParamDa("@LENDUNIT_M", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDUNIT_S", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDUNIT_1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDUNIT_2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        .setParamDa("@LENDUNIT_3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        ' Each unit code defaults to an empty string, so an item missing from
                        ' getLendItemAll still has a bound value.
                        .setValDa("@LENDUNIT_M", String.Empty)
                        .setValDa("@LENDUNIT_S", String.Empty)
                        .setValDa("@LENDUNIT_1", String.Empty)
                        .setValDa("@LENDUNIT_2", String.Empty)
                        .setValDa("@LENDUNIT_3", String.Empty)

                        ' Matches each master row's LENDITEM_CD against the enum value converted
                        ' by CStr. A matching row sets that item's UNIT_CD, and a later duplicate
                        ' code overwrites an earlier one.
                        For Each dr As DataRow In clsMRPCOMMON.getLendItemAll.Rows
                            Dim LendItemCd As String = dr.Item("LENDITEM_CD").ToString
                            If LendItemCd = CStr(Enum_LendItem.MedicalRecord) Then
                                .setValDa("@LENDUNIT_M", dr.Item("UNIT_CD").ToString)
                            ElseIf LendItemCd = CStr(Enum_LendItem.Summary) Then
                                .setValDa("@LENDUNIT_S", dr.Item("UNIT_CD").ToString)
                            ElseIf LendItemCd = CStr(Enum_LendItem.LendItem3) Then
                                .setValDa("@LENDUNIT_1", dr.Item("UNIT_CD").ToString)
                            ElseIf LendItemCd = CStr(Enum_LendItem.LendItem4) Then
                                .setValDa("@LENDUNIT_2", dr.Item("UNIT_CD").ToString)
                            ElseIf LendItemCd = CStr(Enum_LendItem.LendItem5) Then
                                .setValDa("@LENDUNIT_3", dr.Item("UNIT_CD").ToString)
                            End If
                        Next
                    End If

                    ' Called after every standard parameter is bound, so a subclass can add
                    ' parameters that its own SQL needs.
                    addParam(db)

                    .execQueryDa(dt)
                End With
            End Using

            Return dt

        Catch ex As Exception
            Throw
        Finally
            dt = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Empty hook; the base class adds no parameters.
    ''' </summary>
    Protected Overridable Sub addParam(ByVal db As clsDB)

    End Sub

    ''' <summary>
    ''' ワークの設定
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="pDgv">データグリッドビュー</param>
    ''' <param name="type">アクティブセルに対する検索ワーク
    ''' ＡＵＴＯ（デフォルト）：ワーク検索$(SEARCH_C)とスケジューラパラメータ検索用ワーク$(SEARCH_SD)を作成　　　　　　　　　　　　　　　
    ''' $(SEARCH_C)にはデータグリッドビュー項目のtagに設定した名称を抽出
    '''         例：タグに「ACCEPT_NO」が指定されている場合
    ''' 　　　　　　　　　create temporary table $(SEARCH_C) as select $(SEARCH_C.ACCEPT_NO},... from (...);
    ''' $(SEARCH_SD)にはデータグリッドビュー項目のtagに設定した名称を抽出
    '''         例：タグに「APPOINTMENT_DT」が指定されている場合
    ''' 　　　　　　　　　create temporary table $(SEARCH_SD) as select $(SEARCH_SD.APPOINTMENT_DT,}... from (...);
    '''    ・・・(SEARCH_D)は検索DBパラメータ作成用ワークテーブルで作成されています。
    ''' ACTIVE：固定で$(SEARCH_C)作成　　　　　　データグリッドビュー項目のtagに追加で設定した場合の動作
    ''' DURATION：固定で$(SEARCH_SD)作成　　　　　データグリッドビュー項目のtagに追加で設定した場合の動作
    ''' </param>
    Protected Overridable Sub setWork(ByVal db As clsDB, ByRef pDgv As DataGridView _
                             , Optional ByVal type As clsMakeWork.ENUM_SEARCH_WORK_KEY = clsMakeWork.ENUM_SEARCH_WORK_KEY.AUTO)
        ' Creates a clsMakeWork for this call only and forwards db, the grid and type to it, with
        ' type defaulting to AUTO.
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "setWork" _
                , "診療情報管理", CST_LOG_CLASS, "ワークの作成 START")
        Try
            Using work As New clsMakeWork
                work.setSearchWork(db, pDgv, type)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Protected Overridable Function getSelectSql() As String
        ' The base class gives no SQL; each exporter supplies its query text.
        Return Nothing
    End Function

#Region " パラメータシート設定 "
    '--------------------------------------------------------------------------------
    '機　能：パラメータシート設定
    '
    '引　数：Byval xlApp As BRIVIVEL.clsExcel        　    :クラス
    '        ByRef   xlOSheets As BRIVIVEL.clsExcelSheets  :クラス
    '        Byval   xlOSheet As BRIVIVEL.clsExcelSheet    :クラス
    '        ByRef   posHome As BRIVIVEL.clsExcel.PosInfo  :セル基底位置
    '        ByRef   dt As DataTable                  :出力するデータ
    '
    '戻り値：無し
    '--------------------------------------------------------------------------------
    Protected Overridable Sub setParamSheet(ByRef xlApp As BRIVIVEL.clsExcel _
                                           , ByRef xlOSheets As BRIVIVEL.clsExcelSheets _
                                           , ByRef xlOSheet As BRIVIVEL.clsExcelSheet _
                                           , ByRef posHome As BRIVIVEL.clsExcel.PosInfo _
                                           , ByRef xlRange As BRIVIVEL.clsExcelRange _
                                           , ByRef dt As DataTable)

        ' Writes the normalised output name at offset (2,1) from posHome, formatted as text with
        ' "@" first so Excel does not convert it, then writes the row count at offset (8,1).
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "setParamSheet" _
                              , "診療情報管理", CST_LOG_CLASS, "パラメータシート設定 START")

        Dim strStyle As String

        Try
            xlOSheet.SetSheet(xlOSheets, "パラメータ")

            strStyle = xlApp.getCellStyle(posHome, New BRIVIVEL.clsExcel.PosInfo(2, 1))
            xlRange.SetMultiFormat(xlOSheet, strStyle, "@")
            xlRange.SetRangeValue(xlOSheet, strStyle, pPutName)

            strStyle = xlApp.getCellStyle(posHome, New BRIVIVEL.clsExcel.PosInfo(8, 1))
            xlRange.SetRangeValue(xlOSheet, strStyle, dt.Rows.Count.ToString)

        Catch ex As Exception
            Throw
        Finally
            strStyle = Nothing
        End Try

    End Sub
#End Region

#Region " EXCELシート設定 "
    '--------------------------------------------------------------------------------
    '機　能：EXCELシート設定
    '
    '引　数：Byval xlApp As BRIVIVEL.clsExcel        　    :クラス
    '　　　　Byval xlOSheets As BRIVIVEL.clsExcelSheets  :クラス
    '        Byval xlOSheet As BRIVIVEL.clsExcelSheet    :クラス
    '        ByRef   posHome As BRIVIVEL.clsExcel.PosInfo  :セル基底位置
    '        ByRef   dt As DataTable                  :出力するデータ
    '
    '戻り値：無し
    '--------------------------------------------------------------------------------
    Protected Overridable Sub setSheet(ByRef xlApp As BRIVIVEL.clsExcel _
                                        , ByRef xlOSheets As BRIVIVEL.clsExcelSheets _
                                        , ByRef xlOSheet As BRIVIVEL.clsExcelSheet _
                                        , ByRef posHome As BRIVIVEL.clsExcel.PosInfo _
                                        , ByRef dt As DataTable)

        ' Fills the parameter sheet first, then clears the データ sheet and applies formats before
        ' writing values, so Excel applies the chosen formats to the values. Headers go in row 1
        ' and data starts at row 2; e.g. 5 columns and 100 rows give the header area (1,1)-(5,1)
        ' and the data area (1,2)-(5,101).
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "setSheet" _
                      , "診療情報管理", CST_LOG_CLASS, "シートにデータ設定 START")

        Try
            Using xlRange As New BRIVIVEL.clsExcelRange
                'パラメータシート
                setParamSheet(xlApp, xlOSheets, xlOSheet, posHome, xlRange, dt)


                xlOSheet.SetSheet(xlOSheets, "データ")
                xlOSheet.ClearContents()

                '項目書式設定

                setFormat(xlApp, xlRange, xlOSheet, posHome, BRIVIVEL.clsExcelFunc.Enum_PosX.pA, dt.Columns.Count, 1, "@")

                '項目以外書式設定
                setSheetFormat(xlApp, xlRange, xlOSheet, posHome, dt)

                ' The header area spans dt.Columns.Count columns, so getHeader should yield at
                ' least that many comma-separated names.
                xlRange.SetAreaValue(xlOSheet.Worksheet, 1, 1 _
                                , dt.Columns.Count, 1 _
                                , getHeaderAry)

                xlRange.SetAreaValue(xlOSheet.Worksheet, 1, 2 _
                                     , dt.Columns.Count, 1 + dt.Rows.Count _
                                     , cnvDt2Ary(dt))
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region " データシート書式設定 "
    '--------------------------------------------------------------------------------
    '機　能：データシート書式設定
    '
    '引　数：Byval xlApp As BRIVIVEL.clsExcel        　    :クラス
    '        ByRef xlRange As BRIVIVEL.clsExcelRange       :クラス
    '        Byval xlOSheet As BRIVIVEL.clsExcelSheet      :クラス
    '        ByVal PosHome As BRIVIVEL.clsExcel.PosInfo    :基底セル
    '        ByVal dt As DataTable                    :出力するデータ
    '        ByVal StratCol As Integer                :出力開始列インデックス
    '        ByVal CntCol As Integer                  :出力列数
    '
    '戻り値：無し
    '--------------------------------------------------------------------------------
    Protected Overridable Sub setSheetFormat(ByRef xlApp As BRIVIVEL.clsExcel _
                                            , ByRef xlRange As BRIVIVEL.clsExcelRange _
                                            , ByRef xlOSheet As BRIVIVEL.clsExcelSheet _
                                            , ByVal posHome As BRIVIVEL.clsExcel.PosInfo _
                                            , ByRef dt As DataTable _
                                            , Optional ByVal StratCol As Integer = 0 _
                                            , Optional ByVal CntCol As Integer = -1)

        ' Groups adjacent columns that share a format and calls setFormat once per group. DateTime
        ' maps to "yyyy/MM/dd", String to "@", and anything else to General.
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "setSheetFormat" _
                     , "診療情報管理", CST_LOG_CLASS, "データシート書式設定 START")

        Dim intCol As Integer
        Dim intPos As Integer
        Dim strType As String = Nothing
        Dim strTypeOLD As String = Nothing


        Try
            ' CntCol = -1 means every column from StratCol onward, e.g. 6 columns with StratCol 0
            ' give 6.
            If CntCol = -1 Then
                CntCol = dt.Columns.Count - StratCol
            End If

            ' The extra pass at intCol = CntCol uses an empty type as a sentinel to flush the last
            ' group. With columns String, String, Date, Int32, the calls are (1,2,"@"), (3,3,date)
            ' and (4,4,General).
            For intCol = 0 To CntCol
                If intCol = CntCol Then
                    strType = String.Empty
                Else
                    Select Case dt.Columns.Item(intCol + StratCol).DataType.ToString
                        Case Type.GetType("System.DateTime").ToString
                            strType = "yyyy/MM/dd"
                        Case Type.GetType("System.String").ToString
                            strType = "@"
                        Case Else
                            strType = "General"
                    End Select
                End If

                ' VB treats Nothing as equal to an empty string, so at intCol 0 only a real type
                ' starts a group. A table with no columns formats nothing.
                If Not strTypeOLD = strType Then
                    If intCol > 0 Then
                        setFormat(xlApp, xlRange, xlOSheet, posHome, intPos, intCol, dt.Rows.Count, strTypeOLD)
                    End If
                    ' Group starts are stored as 1-based column numbers, while intCol at a change
                    ' is the 1-based number of the previous group's last column.
                    intPos = intCol + 1
                    strTypeOLD = strType
                End If
            Next

        Catch ex As Exception
            Throw
        Finally
            strType = Nothing
            strTypeOLD = Nothing
        End Try

    End Sub
#End Region

#Region " 書式設定 "
    '--------------------------------------------------------------------------------
    '機　能：書式設定
    '
    '引　数：Byval xlApp As BRIVIVEL.clsExcel        　    :クラス
    '        ByRef xlRange As BRIVIVEL.clsExcelRange       :クラス
    '        Byval xlOSheet As BRIVIVEL.clsExcelSheet      :クラス
    '        ByVal PosHome As BRIVIVEL.clsExcel.PosInfo    :基底セル
    '        ByVal posFrom As Integer　　　　　　 　 :出力開始位置インデックス
    '        ByVal posTo As Integer                   :出力列終端ｲﾝﾃﾞｯｸｽ
    '        ByVal Cnt As Integer                     :行数
    '        ByVal format As String                   :書式種類
    '
    '戻り値：無し
    '--------------------------------------------------------------------------------
    Protected Overridable Sub setFormat(ByRef xlApp As BRIVIVEL.clsExcel _
                                        , ByRef xlRange As BRIVIVEL.clsExcelRange _
                                        , ByRef xlOSheet As BRIVIVEL.clsExcelSheet _
                                        , ByVal posHome As BRIVIVEL.clsExcel.PosInfo _
                                        , ByVal posFrom As BRIVIVEL.clsExcelFunc.Enum_PosX _
                                        , ByVal posTo As BRIVIVEL.clsExcelFunc.Enum_PosX _
                                        , ByVal cnt As Integer _
                                        , ByVal format As String)

        ' Applies one format to columns posFrom..posTo and rows 2 through 2+cnt relative to
        ' posHome; e.g. cnt 3 covers rows 2 to 5.
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "SetFormat" _
                        , "診療情報管理", CST_LOG_CLASS, "書式設定 START")

        Try
            xlRange.SetMultiFormat(xlOSheet _
                                    , xlApp.getMultiCellStyle(posHome _
                                                                , New BRIVIVEL.clsExcel.PosInfo(posFrom, 2) _
                                                                , New BRIVIVEL.clsExcel.PosInfo(posTo, 2 + cnt)) _
                                    , format)

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region " DataTable ⇒ Array 変換処理 "
    '--------------------------------------------------------------------------------
    '機　能：配列に設定
    '
    '引　数：Byval dt As DataTable                  :出力データ
    '        ByVal StratCol As Integer              :出力開始列インデックス
    '        ByVal CntCol As Integer                :出力列数
    '
    '戻り値：Object()                               :出力用データ
    '--------------------------------------------------------------------------------
    Protected Overridable Function cnvDt2Ary(ByRef dt As DataTable _
                                             , Optional ByVal StratCol As Integer = 0 _
                                             , Optional ByVal CntCol As Integer = -1) As Object(,)

        ' Builds a rows-by-columns object array for one bulk range write. CntCol is turned into
        ' the last column offset, e.g. 6 columns give indexes 0 to 5.
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "cnvDt2Ary" _
                , "診療情報管理", CST_LOG_CLASS, "データテーブル変換 START")

        Dim aryWork(,) As Object

        Dim dr As DataRow = Nothing
        Dim intRow As Integer
        Dim intCol As Integer
        Dim intPos As Integer
        Dim flgChk As Boolean

        Try
            If CntCol = -1 Then
                CntCol = dt.Columns.Count - StratCol
            End If
            CntCol -= 1

            ReDim aryWork(dt.Rows.Count - 1, CntCol)

            For intRow = 0 To dt.Rows.Count - 1
                dr = dt.Rows(intRow)
                intPos = -1
                For intCol = StratCol To StratCol + CntCol
                    intPos += 1
                    ' flgChk is always True, so each ElseIf below simply tests its own condition,
                    ' and the first match wins.
                    flgChk = True

                    ' DBNull is checked first, so an empty personal field is written as an empty
                    ' string rather than masked.
                    If flgChk = IsDBNull(dr.Item(intCol)) Then
                        aryWork(intRow, intPos) = String.Empty
                    ElseIf flgChk = (Not pPrivacy AndAlso dt.Columns.Item(intCol).ColumnName = "PATIENT_NM") Then
                        aryWork(intRow, intPos) = "＊＊　＊＊＊"
                    ElseIf flgChk = (Not pPrivacy AndAlso dt.Columns.Item(intCol).ColumnName = "PATIENT_KNM") Then
                        aryWork(intRow, intPos) = "** ***"
                    ElseIf flgChk = (Not pPrivacy AndAlso dt.Columns.Item(intCol).ColumnName = "DOMICILE_ADDRESS") Then
                        aryWork(intRow, intPos) = "*****"
                    ElseIf flgChk = (Not pPrivacy AndAlso dt.Columns.Item(intCol).ColumnName = "CONTACT_PATIENT_NM") Then
                        aryWork(intRow, intPos) = "＊＊　＊＊＊"                    '緊急連絡人氏名
                    ElseIf flgChk = (Not pPrivacy AndAlso dt.Columns.Item(intCol).ColumnName = "CONTACT_TELNUMBER") Then
                        aryWork(intRow, intPos) = "*****"                     '緊急連絡先TEL
                    ElseIf flgChk = (Not pPrivacy AndAlso dt.Columns.Item(intCol).ColumnName = "CONTACT_ADDRESS") Then
                        aryWork(intRow, intPos) = "*****"                   '緊急連絡先住所
                    ElseIf flgChk = (Not pPrivacy AndAlso dt.Columns.Item(intCol).ColumnName = "ADDRESS_NM") Then
                        aryWork(intRow, intPos) = "*****"                  '送付先住所
                    ElseIf flgChk = (Not pPrivacy AndAlso dt.Columns.Item(intCol).ColumnName = "TELNUMBER") Then
                        aryWork(intRow, intPos) = "*****"                     'TEL
                    ElseIf flgChk = (dt.Columns.Item(intCol).ColumnName Like "*ZIP_CD") Then
                        If dr.Item(intCol).ToString.Length > 3 AndAlso Not dr.Item(intCol).ToString.Contains("-") Then
                            aryWork(intRow, intPos) = dr.Item(intCol).ToString.Substring(0, 3) & "-" & dr.Item(intCol).ToString.Substring(3)
                        Else
                            aryWork(intRow, intPos) = dr.Item(intCol)
                        End If
                    Else
                        aryWork(intRow, intPos) = dr.Item(intCol)
                    End If
                Next
            Next

            ' The return value is captured before Finally runs, so clearing aryWork there does not
            ' empty the caller's array.
            Return aryWork

        Catch ex As Exception
            Throw
        Finally
            aryWork = Nothing
            dr = Nothing
        End Try

    End Function
#End Region

#Region " ヘッダー用文字列取得 "
    ''' <summary>
    ''' Splits getHeader's comma-separated text into a one-row array. If the text contains {0}, the
    ''' environment value ENV_00178 is substituted first; e.g. "No,Name,Date" gives (0,0)="No",
    ''' (0,1)="Name" and (0,2)="Date". The header must contain at least StratCol+CntCol entries.
    ''' </summary>
    Protected Overridable Function getHeaderAry(Optional ByVal StratCol As Integer = 0 _
                                                    , Optional ByVal CntCol As Integer = -1) As String(,)
        logEx(logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, "getHeaderAry" _
                        , "診療情報管理", CST_LOG_CLASS, "データ部タイトル取得 START")

        Dim aryHead() As String
        Dim aryData(,) As String
        Dim strHeader As String
        Dim i As Integer
        Dim ii As Integer

        Try
            strHeader = getHeader()
            If strHeader.IndexOf("{0}") >= 0 Then
                strHeader = String.Format(strHeader, ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00178))
            End If
            aryHead = strHeader.Split(",")

            If CntCol = -1 Then
                CntCol = aryHead.Length - StratCol
            End If
            CntCol -= 1

            ReDim aryData(0, CntCol)
            i = 0
            Try
                For ii = StratCol To StratCol + CntCol
                    aryData(0, i) = aryHead(ii)
                    i += 1
                Next
                Return aryData

            Catch ex As Exception
                Throw
            Finally
                aryHead = Nothing
                aryData = Nothing
            End Try

        Catch ex As Exception
            Throw
        End Try
    End Function

    Protected Overridable Function getHeader() As String
        ' The base class returns Nothing; an exporter returns its comma-separated header text,
        ' which may contain a {0} placeholder.
        Return Nothing
    End Function
#End Region

#End Region

End Class
