' Exports search results to a CSV file, using either a saved search pattern or the field,
' repeat-count and option settings supplied through the public setters. exeCsvOut drives a run in
' this order: it loads pattern data when a pattern number is given, asks for the target file,
' hands the result grid to MRP.clsMakeWork, adjusts DPC field rows, derives the processing unit
' from the form ID, and then runs a list of SQL statements. The first statement's result is the
' main table, and each later result is merged into it by patient, admission and case keys before
' OutCsv writes the file. FieldDt, RepeatCnt and OptChk are shared state that the setters or
' getPtnData must fill first, and setMst2Field renames or drops field rows using master tables.
' getTblInfo and getTableUnit build join and row-numbering fragments per table, and setDbParam
' binds every parameter those fragments can refer to.
Imports TELREMEX
Imports BRIVIVEL.clsCSV
Imports MSR.clsMSRCOMMON

Partial Public Class clsMSRCsvOut
    Inherits System.Runtime.ConstrainedExecution.CriticalFinalizerObject
    Implements IDisposable

#Region "enum、const定義"
    ''' <summary>
    ''' Product and class labels passed to clsSysMst.logEx with each method's START debug entry.
    ''' </summary>
    Private Const CST_LOG_PRODUCT = "診療情報管理"
    Private Const CST_LOG_CLASS = "ＣＳＶ出力処理(clsMSRCsvOut)"
    ''' <summary>
    ''' Key of the statement whose result becomes the main output table in exeCsvOut; every other
    ''' numeric key is merged into that table.
    ''' </summary>
    Private Const CST_IDX_HEADER As Integer = 0          '日付
    ''' <summary>
    ''' Non-numeric key in the statement list whose value is the CSV header text rather than SQL.
    ''' </summary>
    Private Const CST_KEY_HEADER As String = "HEADER"    '日付

    ''' <summary>
    ''' Upper bound used by InitVariable, so RepeatCnt gets indexes 0 to 32; getPtnData fills slot n
    ''' from column REPEAT_COUNTn when the pattern query returns that column.
    ''' </summary>
    Private Const CST_TBL_MAX As Integer = 32    '繰り返し項目のテーブル数

    ''' <summary>
    ''' Search-screen IDs compared with pFormId. getProcUnit maps each one to a processing unit, and
    ''' getTblInfo, getTableUnit and MergeDt add screen-specific joins or match keys for the
    ''' disease, operation, test, care, CB child, emergency, pathology and lending screens.
    ''' </summary>
    Private Const CST_FORM_BASIC As String = "MSR030F020"     '基本情報
    Private Const CST_FORM_HSP As String = "MSR040F020"     '入院情報
    Private Const CST_FORM_CH As String = "MSR050F020"     '症例情報
    Private Const CST_FORM_DISEASE As String = "MSR060F020"     '病名情報
    Private Const CST_FORM_OPE As String = "MSR070F020"     '手術情報
    Private Const CST_FORM_CARE As String = "MSR080F020"     '看護支援情報
    Private Const CST_FORM_TEST As String = "MSR090F020"     '検査情報
    Private Const CST_FORM_ASST1 As String = "MSR100F020"     '補助項目
    Private Const CST_FORM_ASST2 As String = "MSR110F020"     '任意項目
    Private Const CST_FORM_CB As String = "MSR120F020"     'ＣＢボタン
    Private Const CST_FORM_CB_CHI As String = "MSR130F020"     '小ＣＢボタン
    Private Const CST_FORM_EMERGENCY As String = "MSR140F020"     '緊急搬送等情報
    Private Const CST_FORM_PATH As String = "MSR150F020"     '病理情報
    Private Const CST_FORM_LENDITEM As String = "MSR160F020"     '貸出項目
    Private Const CST_FORM_LEND As String = "MSR170F020"     '貸出
    Private Const CST_FORM_INSPECT As String = "MSR180F020"     '検診管理


    ''' <summary>
    ''' Values index OptChk (slots 1 to 3) and line up with pattern columns OPT1_FLG to OPT3_FLG in
    ''' getPtnData; OutCsv reads BOXED to decide on quoting.
    ''' </summary>
    Public Enum ENUM_OPT_CHK As Integer
        CODE_OUT = 1            'コード出力のチェック
        BOXED = 2               '二重引用符出力
        ABBREVIATE = 3          'マスク時文字省略
    End Enum

    ''' <summary>
    ''' Grains from coarsest to finest. The same values describe both the row grain of the output
    ''' (from getProcUnit) and the grain a source table is stored at (from getTableUnit); getTblInfo
    ''' compares the two to choose a plain join or a row-numbered one.
    ''' </summary>
    Public Enum ENUM_PROC_UNIT As Byte
        NONE = 0                    '未設定
        PATIENT = 1                 '患者単位
        HSP = 2                     '入院単位
        CH = 3                      '症例単位
        SERIAL = 4                  '個別単位
    End Enum

    ''' <summary>
    ''' Selectors for setSql: one pattern's header row, one pattern's field list, or the full field
    ''' list used by setFieldDt.
    ''' </summary>
    Private Enum ENUM_SQL As Byte
        Sel_Ptn = 1
        Sel_Ptn_Field = 2
        Sel_Field = 3
    End Enum

#End Region

    Private pFormId As String = Nothing                     '検索条件画面を識別する文字列
    Private pPrivacy As Boolean = False                   '個人情報表示のチェック
    Private pLendItem As String = Nothing                   '貸出項目コード
    Private pLendUnit As Integer = Nothing                  '貸出状態単位コード
    ''' <summary>
    ''' Output field definitions, one row per field with TABLE_CD, FIELD_CD, FIELD_NM, DSP_FIELD_NM,
    ''' MASTER_NM and related columns. setFieldDt or getPtnData replaces it, setMst2Field renames or
    ''' removes rows, and setDpc edits DPC rows in place during an export.
    ''' </summary>
    Private FieldDt As DataTable                            '項目名リスト
    Private OptChk() As Boolean = Nothing                   'オプションチェック
    ''' <summary>
    ''' Both arrays are allocated together by InitVariable and stay Nothing until a setter or
    ''' getPtnData runs.
    ''' </summary>
    Private RepeatCnt() As Integer = Nothing                '繰返回数
    ''' <summary>
    ''' Set by exeCsvOut from the save dialog and read back by getOutPath, so it keeps the last
    ''' chosen path after the export has finished.
    ''' </summary>
    Private OutFile As String = Nothing                     '出力先ファイル(ダイアログで取得)

    ''' <summary>
    ''' リソース開放
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Only the explicit path releases state; with disposing False nothing is touched. FieldDt
        ' is the one member here holding a disposable object.
        If disposing Then
            '変数の初期化
            pFormId = Nothing
            pPrivacy = Nothing
            pLendItem = Nothing
            pLendUnit = Nothing
            OptChk = Nothing
            RepeatCnt = Nothing
            OutFile = Nothing

            If FieldDt IsNot Nothing Then
                FieldDt.Dispose()
                FieldDt = Nothing
            End If

        End If
    End Sub

    ''' <summary>
    ''' リソース開放
    ''' </summary>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        MyBase.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Sub New(ByVal pFormId As String, ByVal pPrivacy As Boolean, ByVal pLendItem As String, ByVal pLendUnit As String)
        ' The form ID picks the processing unit and the screen-specific SQL branches, the privacy
        ' flag decides masking in setColString, the lending item binds @LENDITEM_CD, and the
        ' lending unit binds @UNIT_CD and picks the unit on the lending screens.
        Me.pFormId = pFormId
        Me.pPrivacy = pPrivacy
        Me.pLendItem = pLendItem
        Me.pLendUnit = pLendUnit
    End Sub

    ''' <summary>
    ''' 繰返し項目の繰返回数の設定
    ''' </summary>
    ''' <param name="key">[IN]キー(項目を識別するため)</param>
    ''' <param name="Value">[IN]値(繰返回数)</param>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Sub setRepeatCnt(ByVal key As Integer, ByVal Value As Integer)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "繰返回数の設定 START")

        Try
            ' The first call of either setter allocates both RepeatCnt and OptChk, so later calls
            ' keep the values set earlier. A key outside 0 to 32 raises IndexOutOfRangeException,
            ' which is rethrown to the caller.
            If RepeatCnt Is Nothing Then
                InitVariable()
            End If

            RepeatCnt(key) = Value

        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' オプション項目の設定
    ''' </summary>
    ''' <param name="key">[IN]キー(項目を識別するため)</param>
    ''' <param name="Value">[IN]値</param>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Sub setOptChk(ByVal key As ENUM_OPT_CHK, ByVal Value As Integer)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "繰返回数の設定 START")

        Try
            ' Shares InitVariable with setRepeatCnt, so the first setter call of either kind
            ' prepares both arrays. getPtnData calls InitVariable again, so values set here are
            ' discarded when exeCsvOut is given a pattern number.
            If OptChk Is Nothing Then
                InitVariable()
            End If

            OptChk(key) = Value

        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 取得項目一覧をデータテーブルに展開する
    ''' </summary>
    ''' <param name="FieldList">項目一覧DataView</param>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Sub setFieldDt(ByVal FieldList As DataView)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "取得項目の設定 START")

        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Using TmpDt As New DataTable

                    '出力項目一覧を取得
                    setSql(db, ENUM_SQL.Sel_Field)
                    ' Sel_Field takes no parameters, so setSql returns before binding any; the
                    ' query returns every field definition whose NONDSP_FLG is 0.
                    db.execQueryDa(TmpDt)

                    ' Clone copies only the schema, giving an empty table with the same columns
                    ' that ImportRow can then fill.
                    FieldDt = TmpDt.Clone()

                    Dim FlDr As DataRow
                    ' Walks the caller's view in its current sort order, so FieldDt comes out in
                    ' the order the fields appear in the view, not the order the definitions were
                    ' read.
                    For ln As Integer = 0 To FieldList.Count - 1
                        FlDr = FieldList(ln).Row
                        For Each PtnDr As DataRow In TmpDt.Rows
                            If FlDr.Item("TABLE_CD").ToString = PtnDr.Item("TABLE_CD").ToString AndAlso
                                FlDr.Item("FIELD_CD").ToString = PtnDr.Item("FIELD_CD").ToString Then
                                ' Only the first definition with the same TABLE_CD and FIELD_CD is
                                ' imported. A view entry with no definition adds nothing, and a
                                ' pair listed twice in the view is imported twice.
                                FieldDt.ImportRow(PtnDr)
                                Exit For
                            End If
                        Next
                    Next

                    ' Commits the imported rows so setMst2Field starts from a table with no
                    ' pending changes.
                    FieldDt.AcceptChanges()

                    '取得したマスタの項目名のＭＳＲ項目名変換と他項目作成
                    setMst2Field(db, FieldDt, False)

                End Using
            End Using

        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' ＣＳＶ出力の実行
    ''' </summary>
    ''' <param name="Form">呼び出し元フォーム</param>
    ''' <param name="pCsvFile">[IN]保存ファイル名</param>
    ''' <param name="pDgv">[IN]前画面の検索結果を表すグリッド（Ｗｏｒｋへの中間出力に必要）</param>
    ''' <param name="pPtnNo">[IN]検索パターンＮｏ（ＣＳＶ実行時のデータ反映用）</param>
    ''' <returns>boolean：True/出力</returns>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Function exeCsvOut(ByRef Form As TELREMEX.frmBase, ByVal pCsvFile As String, ByVal pDgv As DataGridView, Optional ByVal pPtnNo As Integer = 0) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "ＣＳＶ出力処理 START")

        Dim ProcUnit As ENUM_PROC_UNIT
        Dim SqlStrAll As List(Of DictionaryEntry) = Nothing
        Try
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                Using cliMakeWork As New MRP.clsMakeWork()
                    ' A pattern number of 0 keeps FieldDt, RepeatCnt and OptChk as set through
                    ' setFieldDt, setRepeatCnt and setOptChk. Any other number reloads all three
                    ' from the stored pattern, and a pattern that is missing or has no fields
                    ' shows E0003 and ends the export with False.
                    If pPtnNo = 0 Then
                    Else
                        If Not getPtnData(db, pPtnNo) Then
                            Call Form.showMsg("E0003", "パターンデータが正しくない", "出力", Nothing)
                            Return False
                        End If
                    End If

                    'ＣＳＶ保存ダイアログの起動
                    Dim proSaveFile As New BRIVIVEL.clsCom

                    Try
                        ' pCsvFile and the folder from getCSVPath are handed to the save dialog
                        ' helper; its result stays in OutFile for getOutPath.
                        OutFile = proSaveFile.setSaveFileDialog(pCsvFile, getCSVPath, BRIVIVEL.clsCom.Enum_FileDialogType.eCSV)
                        ' A Nothing result ends the export with False before the work table is
                        ' built or any data query runs.
                        If OutFile Is Nothing Then
                            Return False
                        End If
                    Catch ex As Exception
                        Throw ' 呼び出し元にスロー
                    Finally
                        proSaveFile = Nothing
                    End Try

                    'データ取得
                    If Not cliMakeWork.setSearchWork(db, pDgv, MRP.clsMakeWork.ENUM_SEARCH_WORK_KEY.AUTO) Then
                        ' setSearchWork receives the grid from the previous screen with the AUTO
                        ' key; when it reports failure the export ends with False and no file is
                        ' written.
                        Return False
                    End If
                    'ＤＰＣの作成等
                    setDpc(db, cliMakeWork)
                    ' setDpc has already edited DPC rows of FieldDt in place before the statement
                    ' list is built. The unit derived here from pFormId and pLendUnit is also what
                    ' MergeDt uses to choose its match keys.
                    ProcUnit = getProcUnit(pFormId, pLendUnit)
                    SqlStrAll = setSqlSentence(ProcUnit)

                    'ＳＱＬに従い項目情報の作成と出力を行う
                    Dim CsvHead As String = Nothing
                    Dim ChkDt As New DataTable

                    Try
                        Using dt As New DataTable
                            ' Entries are processed in list order. Non-numeric keys carry
                            ' metadata, key 0 fills the main table, and any other numeric key is a
                            ' table code whose result is merged into the main table, so the key-0
                            ' entry has to run before them.
                            For i As Integer = 0 To SqlStrAll.Count - 1
                                Dim sentence As DictionaryEntry = SqlStrAll(i)
                                If Not IsNumeric(sentence.Key) Then
                                    Select Case sentence.Key
                                        Case CST_KEY_HEADER
                                            ' Only the HEADER key is recognised; other non-numeric
                                            ' keys are ignored.
                                            CsvHead = sentence.Value
                                    End Select
                                Else
                                    If Debugger.IsAttached Then Debug.Print(sentence.Value)
                                    ' Each statement is set fresh, so setDbParam binds the full
                                    ' parameter set again for every one of them.
                                    db.setSQLDa(sentence.Value, False)
                                    setDbParam(db)
                                    If sentence.Key = CST_IDX_HEADER Then
                                        db.execQueryDa(dt)
                                    Else
                                        ' The previous secondary result is discarded before each
                                        ' query so MergeDt sees only the current table's rows.
                                        ChkDt.Dispose()
                                        ChkDt = New DataTable
                                        db.execQueryDa(ChkDt)
                                        ' An empty secondary result leaves the main table
                                        ' unchanged; the key is passed on as the table code that
                                        ' selects MergeDt's column-naming rule.
                                        If ChkDt.Rows.Count > 0 Then
                                            MergeDt(ProcUnit, sentence.Key, dt, ChkDt)
                                        End If
                                    End If
                                End If
                            Next

                            '個別単位ならシリアル番号カラムを削除
                            If ProcUnit = ENUM_PROC_UNIT.SERIAL AndAlso dt.Columns.Contains("SERIAL_NO") Then
                                ' SERIAL_NO can be needed as a match key while merging on the
                                ' operation screen, and it is removed only after all merges so it
                                ' does not appear in the file.
                                dt.Columns.Remove(dt.Columns("SERIAL_NO"))
                            End If

                            ' OutCsv's result is returned as it is: False when the file write
                            ' raised an IOException, True after a successful write.
                            Return OutCsv(OutFile, CsvHead, dt)
                        End Using
                    Catch ex As Exception
                        Throw ' 呼び出し元にスロー
                    Finally
                        If ChkDt IsNot Nothing Then
                            ChkDt.Dispose()
                            ChkDt = Nothing
                        End If

                        CsvHead = Nothing
                    End Try

                End Using
            End Using
        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        Finally
            If SqlStrAll IsNot Nothing Then
                SqlStrAll.Clear()
                SqlStrAll = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' 出力パスの取得
    ''' </summary>
    ''' <returns>String：True/該当のパス、False/Nothing</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Public Function getOutPath() As String
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName().Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "出力パスを取得 START")

        Try
            ' Returns the folder of the last file chosen in exeCsvOut; before any export OutFile
            ' is Nothing and Path.GetDirectoryName returns Nothing.
            Return System.IO.Path.GetDirectoryName(OutFile)
        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 貸出対象単位の取得
    ''' </summary>
    ''' <param name="FormId">検索条件画面識別文字列</param>
    ''' <param name="LendUnit">貸出状態単位</param>
    ''' <returns>ENUM_PROC_UNIT 処理単位</returns>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Function getProcUnit(ByVal FormId As String, ByVal LendUnit As String) As ENUM_PROC_UNIT
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "処理単位を取得 START")

        Try
            ' Example: pFormId MSR060F020 gives SERIAL, so output rows are one per serial number;
            ' MSR030F020 gives PATIENT and MSR040F020 gives HSP.
            Select Case FormId
                Case CST_FORM_BASIC
                    Return ENUM_PROC_UNIT.PATIENT

                Case CST_FORM_HSP
                    Return ENUM_PROC_UNIT.HSP

                Case CST_FORM_CH _
                    , CST_FORM_ASST1 _
                    , CST_FORM_ASST2 _
                    , CST_FORM_CB _
                    , CST_FORM_INSPECT
                    Return ENUM_PROC_UNIT.CH

                Case CST_FORM_DISEASE _
                    , CST_FORM_OPE _
                    , CST_FORM_TEST _
                    , CST_FORM_CARE _
                    , CST_FORM_CB_CHI _
                    , CST_FORM_EMERGENCY _
                    , CST_FORM_PATH
                    Return ENUM_PROC_UNIT.SERIAL

                Case CST_FORM_LENDITEM _
                    , CST_FORM_LEND
                    ' On the two lending screens the grain follows the lending unit instead of the
                    ' form: Each_Patient, Each_Hosp and Each_Dept map to PATIENT, HSP and CH.
                    Select Case LendUnit
                        Case clsConst.Enum_LendUnit.Each_Patient
                            Return ENUM_PROC_UNIT.PATIENT

                        Case clsConst.Enum_LendUnit.Each_Hosp
                            Return ENUM_PROC_UNIT.HSP

                        Case clsConst.Enum_LendUnit.Each_Dept
                            Return ENUM_PROC_UNIT.CH
                    End Select

            End Select
            ' Reached for an unlisted form ID, or on a lending screen for a unit outside the three
            ' handled values.
            Return ENUM_PROC_UNIT.NONE
        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 項目マスタの項目名をＭＳＲ上で使用する項目名に変換
    ''' </summary>
    ''' <param name="db">DBインスタンス</param>
    ''' <param name="FieldDt">項目テーブル</param>
    ''' <param name="Screen">画面表示用変換の真偽</param>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Public Sub setMst2Field(ByVal db As TELREMEX.clsDB, ByRef FieldDt As DataTable, Optional ByVal Screen As Boolean = True)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "項目名の変換 START")

        Dim NewFiled As String = Nothing
        Dim rmvRows As List(Of DataRow) = Nothing
        Dim MstDt As DataTable = Nothing

        '一時キー
        Dim mstKey As String = Nothing
        '空白時付随項目用（補助等）
        Dim plusStr As String = Nothing

        Try
            ' MstDt holds the master table for the pattern held in mstKey. A master is reloaded
            ' only when that pattern changes, so consecutive rows of one kind share one query,
            ' while interleaved kinds reload each time.
            MstDt = New DataTable
            rmvRows = New List(Of DataRow)

            ' Rows are visited by index and removals are only collected, because deleting inside
            ' the loop would shift the indexes of later rows.
            For lp As Integer = 0 To FieldDt.Rows.Count - 1
                With FieldDt
                    Select Case .Rows(lp).Item("TABLE_CD")
                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP
                            Select Case True
                                ' For BYOREKI_NO the display name comes from environment setting
                                ' ENV_00001 rather than from a master table, and the row is never
                                ' removed.
                                Case .Rows(lp).Item("FIELD_NM").ToString = "BYOREKI_NO"
                                    With .Rows(lp)
                                        .Item("DSP_FIELD_NM") = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                                        If Screen Then
                                            ' With Screen set, DSP_NM keeps everything up to and
                                            ' including its first pipe and gets the new name
                                            ' appended; without a pipe IndexOf gives -1, so the
                                            ' whole value is replaced.
                                            .Item("DSP_NM") = .Item("DSP_NM").ToString.Substring(0, .Item("DSP_NM").ToString.IndexOf("|") + 1) & clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                                        End If
                                    End With
                                ' VB Like treats # as exactly one digit, so only names with a
                                ' single trailing digit such as HSP_FREEITEM5 match this case.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "HSP_FREEITEM#"
                                    If mstKey <> "HSP_FREEITEM#" Then
                                        mstKey = "HSP_FREEITEM#"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT ITEM_CD,ITEM_NM FROM MTM_HSP_ITM WHERE ITEM_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    ' The digits after the fixed prefix are padded to three places
                                    ' for the master code: HSP_FREEITEM5 gives 5, then 005.
                                    NewFiled = .Rows(lp).Item("FIELD_NM").ToString.Substring("HSP_FREEITEM#".IndexOf("#")).PadLeft(3, "0")
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        ' A field with no master entry is queued for removal; the
                                        ' master query keeps only rows with a non-empty ITEM_NM,
                                        ' so unnamed free items are dropped.
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If

                            End Select

                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH
                            Select Case True
                                Case .Rows(lp).Item("FIELD_NM").ToString = "BYOREKI_NO"
                                    With .Rows(lp)
                                        .Item("DSP_FIELD_NM") = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                                        If Screen Then
                                            .Item("DSP_NM") = .Item("DSP_NM").ToString.Substring(0, .Item("DSP_NM").ToString.IndexOf("|") + 1) & clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                                        End If
                                    End With

                                ' Same lookup for infection items, without padding: INFECTION3
                                ' looks up code 3 in MTM_INFECTION.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "INFECTION#"
                                    If mstKey <> "INFECTION#" Then
                                        mstKey = "INFECTION#"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT INFECTION_CD AS ITEM_CD,INFECTION_NM AS ITEM_NM  FROM MTM_INFECTION WHERE INFECTION_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    NewFiled = .Rows(lp).Item("FIELD_NM").ToString.Substring("INFECTION#".IndexOf("#"))
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If

                            End Select
                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST
                            Select Case True
                                ' Two digits after the prefix: MED_COST07 looks up code 07,
                                ' compared as text against MED_COST_CD.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "MED_COST##"
                                    If mstKey <> "MED_COST##" Then
                                        mstKey = "MED_COST##"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT MED_COST_CD AS ITEM_CD,MED_COST_NM AS ITEM_NM FROM MTM_MED_COST_ITM WHERE MED_COST_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    NewFiled = .Rows(lp).Item("FIELD_NM").ToString.Substring("MED_COST##".IndexOf("#"))
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                            End Select
                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OTHER_DEPT
                            Select Case True
                                ' OTHER_DEPT12 looks up code 12 in MTM_OTHER_DEPT.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "OTHER_DEPT##"
                                    If mstKey <> "OTHER_DEPT##" Then
                                        mstKey = "OTHER_DEPT##"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT OTHER_DEPT_CD AS ITEM_CD,OTHER_DEPT_NM AS ITEM_NM FROM MTM_OTHER_DEPT WHERE OTHER_DEPT_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    NewFiled = .Rows(lp).Item("FIELD_NM").ToString.Substring("OTHER_DEPT##".IndexOf("#"))
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                            End Select

                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB
                            Select Case True
                                ' CB_DIV digits are not the master codes: 1 and 2 map to
                                ' themselves, 3 to 7 and 4 to 8, so CB_DIV3 takes its name from
                                ' MTM_CB_DIV_ITM code 7.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "CB_DIV#"
                                    If mstKey <> "CB_DIV#" Then
                                        mstKey = "CB_DIV#"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT ITEM_CD,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    Dim kugiri2 As String = .Rows(lp).Item("FIELD_NM").ToString.Substring("CB_DIV#".IndexOf("#"))
                                    If kugiri2 = "1" Then
                                        NewFiled = "1"
                                    ElseIf kugiri2 = "2" Then
                                        NewFiled = "2"
                                    ElseIf kugiri2 = "3" Then
                                        NewFiled = "7"
                                    ElseIf kugiri2 = "4" Then
                                        NewFiled = "8"
                                    Else
                                        ' Any other digit jumps to LoopEnd, which skips the lookup
                                        ' and leaves the row in FieldDt with its names unchanged.
                                        GoTo LoopEnd
                                    End If
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                                ' CB_CHK1 to CB_CHK3 read codes 11 to 13 from MTM_CB_CHK_ITM;
                                ' other digits skip the row as above.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "CB_CHK#"
                                    If mstKey <> "CB_CHK#" Then
                                        mstKey = "CB_CHK#"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT ITEM_CD,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    Dim kugiri2 As String = .Rows(lp).Item("FIELD_NM").ToString.Substring("CB_CHK#".IndexOf("#"))
                                    If kugiri2 = "1" Then
                                        NewFiled = "11"
                                    ElseIf kugiri2 = "2" Then
                                        NewFiled = "12"
                                    ElseIf kugiri2 = "3" Then
                                        NewFiled = "13"
                                    Else
                                        GoTo LoopEnd
                                    End If
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                            End Select

                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD
                            Select Case True
                                ' CB_PTN1 to CB_PTN4 read codes 3 to 6 from the same master as
                                ' CB_DIV but under a separate cache key, so switching between the
                                ' two kinds reloads it.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "CB_PTN#"
                                    If mstKey <> "CB_PTN#" Then
                                        mstKey = "CB_PTN#"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT ITEM_CD,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    Dim kugiri2 As String = .Rows(lp).Item("FIELD_NM").ToString.Substring("CB_PTN#".IndexOf("#"))
                                    If kugiri2 = "1" Then
                                        NewFiled = "3"
                                    ElseIf kugiri2 = "2" Then
                                        NewFiled = "4"
                                    ElseIf kugiri2 = "3" Then
                                        NewFiled = "5"
                                    ElseIf kugiri2 = "4" Then
                                        NewFiled = "6"
                                    Else
                                        GoTo LoopEnd
                                    End If
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                                ' CHD_CB_CHK1 to CHD_CB_CHK5 read codes 21 to 25 from
                                ' MTM_CB_CHK_ITM.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "CHD_CB_CHK#"
                                    If mstKey <> "CHD_CB_CHK#" Then
                                        mstKey = "CHD_CB_CHK#"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT ITEM_CD,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    Dim kugiri2 As String = .Rows(lp).Item("FIELD_NM").ToString.Substring("CHD_CB_CHK#".IndexOf("#"))
                                    If kugiri2 = "1" Then
                                        NewFiled = "21"
                                    ElseIf kugiri2 = "2" Then
                                        NewFiled = "22"
                                    ElseIf kugiri2 = "3" Then
                                        NewFiled = "23"
                                    ElseIf kugiri2 = "4" Then
                                        NewFiled = "24"
                                    ElseIf kugiri2 = "5" Then
                                        NewFiled = "25"
                                    Else
                                        GoTo LoopEnd
                                    End If
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                            End Select

                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST1
                            Select Case True
                                ' ASST_ITM012 looks up code 012; this master also returns
                                ' DSPORDER, which FindMst2Change copies on the screen path.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "ASST_ITM###"
                                    If mstKey <> "ASST_ITM###" Then
                                        mstKey = "ASST_ITM###"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT ITEM_CD,ITEM_NM,DSPORDER FROM MTM_ASST1_ITM WHERE ITEM_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    NewFiled = .Rows(lp).Item("FIELD_NM").ToString.Substring("ASST_ITM###".IndexOf("#"))
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                            End Select

                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ASST2
                            Select Case True
                                ' Optional items match by their whole field name against
                                ' SPT_FIELD_NM, which the query renames to ITEM_CD; the real code
                                ' comes back as MST_KEY, and FindMst2Change stores it in the row's
                                ' ITEM_CD on the file path.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "TEXT*" _
                                    , .Rows(lp).Item("FIELD_NM").ToString Like "NUMBER*" _
                                    , .Rows(lp).Item("FIELD_NM").ToString Like "DATE*" _
                                    , .Rows(lp).Item("FIELD_NM").ToString Like "COMBO*"
                                    If mstKey <> "ASST2_ITM" Then
                                        mstKey = "ASST2_ITM"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT ITEM_CD AS MST_KEY,SPT_FIELD_NM AS ITEM_CD,ITEM_NM,DSPORDER FROM MTM_ASST2_ITM WHERE ITEM_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    NewFiled = .Rows(lp).Item("FIELD_NM").ToString
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                            End Select
                        Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT
                            Select Case True
                                ' Pattern INSPECT###_# has a three-digit code and a one-digit
                                ' suffix.
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "INSPECT###_#"
                                    If mstKey <> "INSPECT###_#" Then
                                        mstKey = "INSPECT###_#"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT INSPECT_CD AS ITEM_CD,ITEM_NM,DOCTOR_NM,DSPORDER FROM MTM_INSPECT WHERE ITEM_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    'プレースホルダで指定された[#]を取得し[#]以降の文字にデータ格納
                                    Dim sKugiri1 As String = .Rows(lp).Item("FIELD_NM").ToString
                                    ' Example: INSPECT012_3 gives code 012 from position 7 and
                                    ' suffix 3 after the underscore, which StrConv turns into a
                                    ' full-width (３) appended to the display name.
                                    NewFiled = sKugiri1.Substring("INSPECT###_#".IndexOf("#"), 3)
                                    plusStr = sKugiri1.Substring("INSPECT###_#".IndexOf("_") + 1)
                                    If Not plusStr Is Nothing Then
                                        plusStr = String.Format("({0})", StrConv(plusStr, VbStrConv.Wide))
                                    End If
                                    sKugiri1 = Nothing
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen, , plusStr) Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                                Case .Rows(lp).Item("FIELD_NM").ToString Like "DOCTOR###_CD"
                                    ' DOCTOR###_CD rows reuse the INSPECT cache key because both
                                    ' read MTM_INSPECT, so a doctor row next to an inspection row
                                    ' needs no second query.
                                    If mstKey <> "INSPECT###_#" Then
                                        mstKey = "INSPECT###_#"
                                        MstDt.Dispose()
                                        MstDt = New DataTable
                                        db.setSQLDa("SELECT INSPECT_CD AS ITEM_CD,ITEM_NM,DOCTOR_NM,DSPORDER FROM MTM_INSPECT WHERE ITEM_NM <> ''", False)
                                        db.execQueryDa(MstDt)
                                    End If
                                    NewFiled = .Rows(lp).Item("FIELD_NM").ToString.Substring("DOCTOR###_CD".IndexOf("#"), 3)
                                    ' DOCTOR012_CD takes its name from the DOCTOR_NM column of
                                    ' inspection 012 instead of ITEM_NM, with no suffix appended.
                                    If Not FindMst2Change(MstDt, NewFiled, .Rows(lp), Screen, "DOCTOR_NM") Then
                                        rmvRows.Add(FieldDt.Rows(lp))
                                    End If
                            End Select
                    End Select
                End With
' Target of the GoTo for unmapped CB digits; control continues with the next row.
LoopEnd:
            Next

            '変換できなかったもの（主キー）を削除
            For Each dr As DataRow In rmvRows
                ' AcceptChanges after these deletes removes the rows physically, so later loops
                ' over FieldDt.Rows no longer see them.
                dr.Delete()
            Next
            FieldDt.AcceptChanges()
        Catch ex As Exception
            Throw
        Finally
            If rmvRows IsNot Nothing Then
                rmvRows.Clear()
                rmvRows = Nothing
            End If
            If MstDt IsNot Nothing Then
                MstDt.Dispose()
                MstDt = Nothing
            End If
            mstKey = Nothing
            NewFiled = Nothing
            plusStr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 変数の初期化
    ''' </summary>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Private Sub InitVariable()
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "変数の初期化取得 START")

        Try
            ' ReDim makes 33 repeat slots (0 to 32) and 5 option slots (0 to 4), all reset to 0 or
            ' False; ENUM_OPT_CHK uses slots 1 to 3.
            ReDim RepeatCnt(CST_TBL_MAX)
            ReDim OptChk(4)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 取得項目を該当マスターに無ければ削除するように値を変更する
    ''' </summary>
    ''' <param name="MstDt">変換用マスタデータテーブル[IN]</param>
    ''' <param name="Key">キー項目の値[IN]</param>
    ''' <param name="row">変換する項目[IN]</param>
    ''' <param name="Screen">画面・ファイル表示のフラグ[IN]</param>
    ''' <param name="ItemNm">参照するエイリアス[IN]</param>
    ''' <returns>Boolean：マスタに該当が無かった場合False</returns>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Private Function FindMst2Change(ByRef MstDt As DataTable, ByVal Key As String, ByRef row As DataRow _
                                     , ByVal Screen As Boolean _
                                     , Optional ByVal ItemNm As String = "ITEM_NM" _
                                     , Optional ByVal PlusNm As String = Nothing) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "項目名称の変更(共通部) START")

        Dim tmpKey As String
        Try
            ' Linear scan; the first master row whose ITEM_CD text equals Key decides the result,
            ' and later duplicates are ignored.
            For Each dr As DataRow In MstDt.Rows
                With dr
                    If .Item("ITEM_CD").ToString = Key Then
                        ' An empty master name keeps the current DSP_FIELD_NM, but the row still
                        ' counts as found; PlusNm is appended only when a name is written.
                        If Not String.IsNullOrEmpty(.Item(ItemNm).ToString) Then
                            row("DSP_FIELD_NM") = .Item(ItemNm).ToString & PlusNm
                        End If
                        ' The screen path needs DSP_NM and DSPORDER_FIELD columns, which the
                        ' queries in setSql do not select, so both calls in this class pass Screen
                        ' False.
                        If Screen Then
                            tmpKey = row("DSP_NM").ToString
                            row("DSP_NM") = tmpKey.Substring(0, tmpKey.IndexOf("|") + 1) & row("DSP_FIELD_NM")
                            If MstDt.Columns.Contains("DSPORDER") Then
                                row("DSPORDER_FIELD") = .Item("DSPORDER")
                            End If
                        Else
                            ' On the file path ITEM_CD records the master code: MST_KEY when the
                            ' master has that column (optional items), otherwise the key that
                            ' matched.
                            If MstDt.Columns.Contains("MST_KEY") Then
                                row("ITEM_CD") = dr("MST_KEY")
                            Else
                                row("ITEM_CD") = Key
                            End If
                        End If

                        ' True tells setMst2Field to keep the row.
                        Return True
                    End If
                End With
            Next

            ' No master row matched, so setMst2Field queues the row for removal.
            Return False

        Catch ex As Exception
            Throw
        Finally
            tmpKey = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 使用するSQL一式の設定
    ''' </summary>
    ''' <param name="db">[IN]DBインスタンス</param>
    ''' <param name="type">[IN]セットするコマンドの種類</param>
    ''' <param name="val">[IN]差込文字列</param>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Private Sub setSql(ByVal db As TELREMEX.clsDB, ByVal type As ENUM_SQL, ParamArray val() As String)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "SQL設定 START")

        Try
            With db
                Select Case type
                    '検索条件情報取得
                    Case ENUM_SQL.Sel_Ptn
                        ' Returns the stored repeat counts and option flags of one pattern for the
                        ' current screen and unit; only REPEAT_COUNT1 to 23 and 31 are selected,
                        ' so getPtnData leaves the other slots at 0.
                        .setSQLDa("SELECT REPEAT_COUNT1 " _
                                & ",REPEAT_COUNT2 " _
                                & ",REPEAT_COUNT3 " _
                                & ",REPEAT_COUNT4 " _
                                & ",REPEAT_COUNT5" _
                                & ",REPEAT_COUNT6 " _
                                & ",REPEAT_COUNT7 " _
                                & ",REPEAT_COUNT8 " _
                                & ",REPEAT_COUNT9 " _
                                & ",REPEAT_COUNT10" _
                                & ",REPEAT_COUNT11" _
                                & ",REPEAT_COUNT12" _
                                & ",REPEAT_COUNT13" _
                                & ",REPEAT_COUNT14" _
                                & ",REPEAT_COUNT15" _
                                & ",REPEAT_COUNT16" _
                                & ",REPEAT_COUNT17" _
                                & ",REPEAT_COUNT18" _
                                & ",REPEAT_COUNT19" _
                                & ",REPEAT_COUNT20" _
                                & ",REPEAT_COUNT21" _
                                & ",REPEAT_COUNT22" _
                                & ",REPEAT_COUNT23" _
                                & ",REPEAT_COUNT31" _
                                & ",OPT1_FLG" _
                                & ",OPT2_FLG" _
                                & ",OPT3_FLG " _
                                & " FROM MTM_SEARCH_CSV_PATTERN" _
                                & " WHERE SCREEN_CD = @SCREEN_CD " _
                                & "  AND UNIT_CD   = @UNIT_CD " _
                                & "  AND PTN_NO    = @PTN_NO", False)

                    '出力項目取得（パターンによる）
                    Case ENUM_SQL.Sel_Ptn_Field
                        ' Fields of one pattern, joined to their table and field definitions and
                        ' sorted by table display order then CSV position, which fixes the output
                        ' column order. ITEM_CD is an empty placeholder that FindMst2Change fills.
                        .setSQLDa("SELECT f.TABLE_CD" _
                                & ",t.TABLE_NM" _
                                & ",f.FIELD_CD" _
                                & ",f.FIELD_NM" _
                                & ",f.DSP_FIELD_NM" _
                                & ",f.MASTER_NM" _
                                & ",f.MASTERFIELD_NM" _
                                & ",CASE WHEN f.MASTERFIELD_RNM IS NULL THEN f.MASTERFIELD_NM ELSE f.MASTERFIELD_RNM END AS MASTERFIELD_RNM" _
                                & ",f.COMBINATION" _
                                & ",f.CONVERTING" _
                                & ",f.HSP_SPT" _
                                & ",'' AS ITEM_CD " _
                                & " FROM MTM_SEARCH_CSV_PTN_FIELD	AS p " _
                                & "INNER JOIN MTM_SEARCH_CSV_TBL	AS t	 ON p.TABLE_CD = t.TABLE_CD " _
                                & "INNER JOIN MTM_SEARCH_CSV_FIELD	AS f	 ON p.TABLE_CD = f.TABLE_CD	AND p.FIELD_CD = f.FIELD_CD " _
                                & "WHERE p.SCREEN_CD = @SCREEN_CD " _
                                & "  AND p.UNIT_CD   = @UNIT_CD " _
                                & "  AND p.PTN_NO    = @PTN_NO " _
                                & "  AND f.NONDSP_FLG = 0 " _
                                & "ORDER BY t.DSPORDER,p.CSV_NO,f.TABLE_CD,f.FIELD_CD", False)

                    '出力項目取得（項目設定用）
                    Case ENUM_SQL.Sel_Field
                        ' Every displayable field of every table, with the same columns as the
                        ' pattern query so setFieldDt can import rows from it.
                        .setSQLDa("SELECT f.TABLE_CD" _
                                & ",t.TABLE_NM" _
                                & ",f.FIELD_CD" _
                                & ",f.FIELD_NM" _
                                & ",f.DSP_FIELD_NM" _
                                & ",f.MASTER_NM" _
                                & ",f.MASTERFIELD_NM" _
                                & ",CASE WHEN f.MASTERFIELD_RNM IS NULL THEN f.MASTERFIELD_NM ELSE f.MASTERFIELD_RNM END AS MASTERFIELD_RNM" _
                                & ",f.COMBINATION" _
                                & ",f.CONVERTING" _
                                & ",f.HSP_SPT" _
                                & ",'' AS ITEM_CD " _
                                & " FROM MTM_SEARCH_CSV_TBL		AS t " _
                                & "INNER JOIN MTM_SEARCH_CSV_FIELD	AS f	 ON t.TABLE_CD = f.TABLE_CD " _
                                & "WHERE f.NONDSP_FLG = 0", False)
                        ' This query has no parameters to bind.
                        Exit Sub

                End Select

                ' Parameters shared by the two pattern queries. The pattern number must be passed
                ' as the first extra argument; calling without one raises IndexOutOfRangeException
                ' here.
                .setParamDa("@PTN_NO", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setValDa("@PTN_NO", val(0))
                .setParamDa("@SCREEN_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@SCREEN_CD", pFormId)
                .setParamDa("@UNIT_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@UNIT_CD", pLendUnit, False)
            End With
        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        End Try
    End Sub

    ''' <summary>
    ''' パターンデータ取得
    ''' </summary>
    ''' <param name="db">DBインスタンス</param>
    ''' <param name="PtnNo">データ取得するパターンＮｏ</param>
    ''' <returns>Boolean：True/データあり、False/データなし</returns>
    ''' <remarks></remarks>
    '''<history>
    '''</history>
    Private Function getPtnData(ByVal db As TELREMEX.clsDB, ByVal PtnNo As Integer) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "パターンデータの取得 START")

        Dim cName As String
        Try
            Using st_Pattern As New DataTable
                'パターン情報の取得
                setSql(db, ENUM_SQL.Sel_Ptn, PtnNo)
                ' No row means the pattern does not exist for this screen and unit.
                db.execQueryDa(st_Pattern)
                If st_Pattern.Rows.Count = 0 Then
                    Return False
                End If

                '繰り返しデータの設定
                InitVariable()
                ' InitVariable above has reset both arrays, so values from setRepeatCnt and
                ' setOptChk are discarded here.
                With st_Pattern.Rows(0)
                    ' Runs n from 1 to 32; a missing column or a NULL value leaves slot n at 0.
                    For ct As Integer = 1 To RepeatCnt.Length - 1
                        cName = String.Format("REPEAT_COUNT{0}", ct)
                        If st_Pattern.Columns.Contains(cName) AndAlso
                            Not IsDBNull(.Item(cName)) Then
                            RepeatCnt(ct) = .Item(cName)
                        End If
                    Next

                    For Each ct As Integer In [Enum].GetValues(GetType(ENUM_OPT_CHK))
                        ' Each ENUM_OPT_CHK value n reads OPTn_FLG; anything other than CheckOn
                        ' leaves that slot False.
                        If .Item(String.Format("OPT{0}_FLG", ct)) = clsConst.Enum_CheckBox_Flg.CheckOn Then
                            OptChk(ct) = True
                        End If
                    Next
                End With
            End Using
            ' FieldDt is replaced by the pattern's field list.
            FieldDt = New DataTable

            '出力項目取得（パターンによる）
            setSql(db, ENUM_SQL.Sel_Ptn_Field, PtnNo)
            db.execQueryDa(FieldDt)
            ' A pattern with no output fields counts as invalid, and exeCsvOut then shows E0003.
            If FieldDt.Rows.Count = 0 Then
                Return False
            End If

            '取得したマスタの項目名のＭＳＲ項目名変換と他項目作成
            setMst2Field(db, FieldDt, False)

            ' setMst2Field above has renamed or dropped the master-backed rows.
            Return True

        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        Finally
            cName = Nothing
        End Try
    End Function

    ''' <summary>
    ''' ＤＰＣの作成等
    ''' </summary>
    ''' <param name="cliMakeWork"></param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub setDpc(ByVal db As TELREMEX.clsDB, ByVal cliMakeWork As MRP.clsMakeWork)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "ＤＰＣの作成 START")

        Dim dpcField As String = Nothing

        Try
            With FieldDt
                ' Only the first DPC row starts processing; the inner loop handles the run of DPC
                ' rows from there and Exit For then ends the outer loop, so DPC rows placed after
                ' another table's rows are not touched.
                For lp As Integer = 0 To .Rows.Count - 1

                    Select Case .Rows(lp).Item("TABLE_CD")
                        Case clsMSRCOMMON.Enum_Tbl_CD.MTW_DPC
                            ' setDpcWork is called once, and only when at least one DPC field is
                            ' requested.
                            cliMakeWork.setDpcWork(db)
                            For lpi As Integer = lp To FieldDt.Rows.Count - 1
                                With .Rows(lpi)
                                    '他のテーブル項目なら抜ける
                                    If .Item("TABLE_CD") <> Enum_Tbl_CD.MTW_DPC Then
                                        Exit For
                                    End If
                                    '補助項目のみ処理
                                    If .Item("HSP_SPT") = 1 Then
                                        ' Only rows whose HSP_SPT is 1 are changed; other DPC rows
                                        ' keep their values.
                                        dpcField = .Item("FIELD_NM").ToString

                                        'DPCヘッダー取得
                                        If Not cliMakeWork.getDpcHeader(dpcField) Is Nothing Then
                                            ' A header returned for the field replaces its display
                                            ' name; Nothing keeps the existing one.
                                            .Item("DSP_FIELD_NM") = cliMakeWork.getDpcHeader(dpcField)
                                        End If
                                        '補助項目が項目コードか調査
                                        If Not cliMakeWork.chkDpcAsstCode(dpcField) Then
                                            ' When chkDpcAsstCode returns False for the field,
                                            ' MASTER_NM is cleared and FIELD_NM takes the
                                            ' MASTERFIELD_NM value.
                                            .Item("MASTER_NM") = String.Empty
                                            .Item("FIELD_NM") = .Item("MASTERFIELD_NM")
                                        End If
                                    End If
                                End With
                            Next

                            .AcceptChanges()
                            Exit For
                    End Select
                Next
            End With
        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        End Try
    End Sub

    ''' <summary>
    ''' テーブルコードを元にSQL情報を取得
    ''' </summary>
    ''' <param name="ProcUnit">処理単位[IN]</param>
    ''' <param name="TblCd">テーブルコード[IN]</param>
    ''' <param name="TblNm">テーブル名[IN]</param>
    ''' <param name="oSql">SQl文句[OUT]</param>
    ''' <param name="oJoin">ジョイン句[OUT]</param>
    ''' <param name="oRowNum">ローナンバー句[OUT]</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub getTblInfo(ByVal ProcUnit As ENUM_PROC_UNIT, ByVal TblCd As Integer, ByVal TblNm As String _
                           , ByRef oSql As String, ByRef oJoin As String, ByRef oRowNum As String)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "テーブルコードを元にSQL情報を取得 START")

        Dim tbl As String
        Dim KbnNm As String
        Try
            'コード精査用
            oJoin = Nothing
            ' All three outputs start as Nothing, and each branch sets only the pieces it needs; a
            ' Nothing oSql or oRowNum means that part is not supplied for this table.
            oSql = Nothing
            oRowNum = Nothing
            ' tbl starts as the table name, and getTableUnit may swap it for a derived-table SQL
            ' aliased like the real table, so the joins can keep qualifying columns with TblNm.
            tbl = TblNm

            ' Lending rows are read at serial grain on the lending screen and at case grain
            ' elsewhere, matching what getTableUnit returns for this table. The override changes
            ' only the local copy of ProcUnit.
            If TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND Then
                If pFormId = CST_FORM_LEND Then
                    ProcUnit = ENUM_PROC_UNIT.SERIAL
                Else
                    ProcUnit = ENUM_PROC_UNIT.CH
                End If
            End If
            ' The outer choice is the table's storage grain and the inner one the output grain. A
            ' table at the output grain or coarser needs only a join, while a finer table also
            ' gets oSql and a ROW_NUMBER to spread its rows across repeated columns.
            Select Case getTableUnit(TblCd, tbl, ProcUnit)
                    '患者単位テーブル
                Case ENUM_PROC_UNIT.PATIENT
                    ' Patient-level tables join on PATIENT_NO alone for every output grain; NONE
                    ' matches no case and leaves oJoin Nothing.
                    Select Case ProcUnit
                        Case ENUM_PROC_UNIT.PATIENT, ENUM_PROC_UNIT.HSP, ENUM_PROC_UNIT.CH, ENUM_PROC_UNIT.SERIAL
                            oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO", tbl, TblNm)
                    End Select
                    '繰り返し一項目 = 入院・症例項目
                Case ENUM_PROC_UNIT.HSP
                    Select Case ProcUnit
                        Case ENUM_PROC_UNIT.PATIENT
                            oSql = "SELECT w.PATIENT_NO {0}  FROM MTW_SEARCH_WORK AS w {1} WHERE w.HOST_NM = @HOST_NM {2} {3}"
                            If TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP Then
                                ' For admission data on a patient-grain output, LORRIRIA_HSP is
                                ' tied to the admission in NEW_HSP_NO, giving one row per patient
                                ' without numbering.
                                oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO		= {1}.PATIENT_NO AND w.NEW_HSP_NO		= {1}.HSP_HISTORY_NO", tbl, TblNm)
                            Else
                                ' Other admission-grain tables at patient grain join on the
                                ' patient only and get no row number.
                                oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO", tbl, TblNm)
                            End If

                        Case ENUM_PROC_UNIT.HSP, ENUM_PROC_UNIT.CH, ENUM_PROC_UNIT.SERIAL
                            Select Case TblCd
                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST
                                    ' Medical cost rows are matched at CH_NO 0, which is also the
                                    ' CH_NO the summed derived table from getTableUnit supplies.
                                    oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO AND 0 = {1}.CH_NO", tbl, TblNm)

                                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP_DEPT
                                    ' LORRIRIA_HSP_DEPT also carries a HOST_NM column that must
                                    ' equal the work row's.
                                    oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO AND w.HOST_NM = {1}.HOST_NM", tbl, TblNm)

                                Case Else
                                    oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO", tbl, TblNm)
                            End Select

                    End Select

                    '繰り返し一項目 = 症例項目
                Case ENUM_PROC_UNIT.CH
                    Select Case ProcUnit
                        Case ENUM_PROC_UNIT.PATIENT
                            oSql = "SELECT w.PATIENT_NO {0}  FROM MTW_SEARCH_WORK AS w {1} WHERE w.HOST_NM = @HOST_NM {2} {3}"
                            ' LORRIRIA_CH at patient grain follows NEW_HSP_NO and NEW_CH, so one
                            ' case per patient is joined.
                            If TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH Then
                                oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO		= {1}.PATIENT_NO AND w.NEW_HSP_NO		= {1}.HSP_HISTORY_NO AND w.NEW_CH		= {1}.CH_NO", tbl, TblNm)
                            Else
                                oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO", tbl, TblNm)
                                oSql = "SELECT w.PATIENT_NO {0}  FROM MTW_SEARCH_WORK AS w {1} WHERE w.HOST_NM = @HOST_NM {2} {3}"
                                ' Other case-grain tables at patient grain are numbered per
                                ' patient by admission then case: cases (1,1), (1,2) and (2,1) get
                                ' ROWNUM 1, 2 and 3, which MergeDt turns into the column prefixes
                                ' R1, R2 and R3.
                                oRowNum = String.Format(",ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO ORDER BY {0}.HSP_HISTORY_NO,{0}.CH_NO{1}) AS ROWNUM", TblNm, Nothing)
                            End If
                        Case ENUM_PROC_UNIT.HSP
                            oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO", tbl, TblNm)
                            oSql = "SELECT w.PATIENT_NO,w.HSP_HISTORY_NO {0}  FROM MTW_SEARCH_WORK AS w {1} WHERE w.HOST_NM = @HOST_NM{2}{3}"
                            ' At admission grain the numbering restarts for each admission and
                            ' runs by CH_NO.
                            oRowNum = String.Format(",ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO ORDER BY {0}.CH_NO{1}) AS ROWNUM", TblNm, Nothing)

                        Case ENUM_PROC_UNIT.CH, ENUM_PROC_UNIT.SERIAL
                            ' Case or serial output joins case data one-to-one on all three keys.
                            oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO AND w.CH_NO = {1}.CH_NO", tbl, TblNm)

                    End Select

                    '繰り返し二項目 = 症例連番項目
                Case ENUM_PROC_UNIT.SERIAL
                    ' The inner Try only clears KbnNm in Finally; exceptions pass on unchanged.
                    Try
                        Select Case TblCd
                            ' KbnNm is the prefix of the table's own serial column. For example,
                            ' TblNm LORRIRIA_OPE gives "OPE_" and the column OPE_SERIAL_NO, and
                            ' LORRIRIA_MAIN_DISEASE gives "MAIN_DISEASE_". CB tables use "CB_", and
                            ' table code 21 drops the trailing "_".
                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB
                                KbnNm = "CB_"
                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND
                                KbnNm = TblNm.Substring(TblNm.IndexOf("_") + 1)
                            Case Else
                                KbnNm = TblNm.Substring(TblNm.IndexOf("_") + 1) & "_"
                        End Select

                        Select Case ProcUnit
                            Case ENUM_PROC_UNIT.PATIENT
                                oSql = "SELECT w.PATIENT_NO {0}  FROM MTW_SEARCH_WORK AS w {1} WHERE w.HOST_NM = @HOST_NM {2} {3}"
                                oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO", tbl, TblNm)
                                ' Serial rows at patient grain are numbered per patient by
                                ' admission, case and then the table's own serial column.
                                oRowNum = String.Format(",ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO ORDER BY {0}.HSP_HISTORY_NO,{0}.CH_NO{1}) AS ROWNUM", TblNm, String.Format(",{0}.{1}SERIAL_NO", TblNm, KbnNm))
                            Case ENUM_PROC_UNIT.HSP
                                oSql = "SELECT w.PATIENT_NO,w.HSP_HISTORY_NO {0}  FROM MTW_SEARCH_WORK AS w {1} WHERE w.HOST_NM = @HOST_NM{2}{3}"
                                oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO", tbl, TblNm)
                                ' At admission grain the count restarts for each admission and
                                ' orders by case, then serial.
                                oRowNum = String.Format(",ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO ORDER BY {0}.CH_NO{1}) AS ROWNUM", TblNm, String.Format(",{0}.{1}SERIAL_NO", TblNm, KbnNm))
                            Case ENUM_PROC_UNIT.CH
                                ' At case grain rows are numbered within each case by their serial
                                ' column.
                                oSql = "SELECT w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO {0}  FROM MTW_SEARCH_WORK AS w {1} WHERE w.HOST_NM = @HOST_NM{2}{3}"
                                Select Case TblCd
                                    Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR
                                        ' Operation doctors are numbered at two levels: the
                                        ' derived table OPE_DOCTER gives each operation of a case
                                        ' a ROWNUM by OPE_SERIAL_NO, and doctor rows are then
                                        ' joined to their operation.
                                        oJoin = String.Format(" LEFT JOIN (SELECT LORRIRIA_OPE.PATIENT_NO,LORRIRIA_OPE.HSP_HISTORY_NO,LORRIRIA_OPE.CH_NO,LORRIRIA_OPE.OPE_SERIAL_NO,ROW_NUMBER() OVER(PARTITION BY LORRIRIA_OPE.PATIENT_NO,LORRIRIA_OPE.HSP_HISTORY_NO,LORRIRIA_OPE.CH_NO ORDER BY LORRIRIA_OPE.OPE_SERIAL_NO) AS ROWNUM " _
                                            & " FROM (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                                            & " FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO ) AS w2 INNER JOIN LORRIRIA_OPE " _
                                            & "   ON w2.PATIENT_NO			= LORRIRIA_OPE.PATIENT_NO " _
                                            & "  AND w2.HSP_HISTORY_NO		= LORRIRIA_OPE.HSP_HISTORY_NO " _
                                            & "  AND w2.CH_NO				= LORRIRIA_OPE.CH_NO) AS OPE_DOCTER " _
                                            & "   ON w.PATIENT_NO						= OPE_DOCTER.PATIENT_NO " _
                                            & "  AND w.HSP_HISTORY_NO					= OPE_DOCTER.HSP_HISTORY_NO " _
                                            & "  AND w.CH_NO							= OPE_DOCTER.CH_NO " _
                                            & " LEFT JOIN {1} " _
                                            & "   ON OPE_DOCTER.PATIENT_NO				= {1}.PATIENT_NO " _
                                            & "  AND OPE_DOCTER.HSP_HISTORY_NO			= {1}.HSP_HISTORY_NO " _
                                            & "  AND OPE_DOCTER.CH_NO					= {1}.CH_NO " _
                                            & "  AND OPE_DOCTER.OPE_SERIAL_NO			= {1}.OPE_SERIAL_NO" _
                                            , tbl, TblNm)

                                        ' ROWNUM_S numbers doctors within one operation, so
                                        ' MergeDt writes the second doctor of the first operation
                                        ' to columns prefixed R1S2.
                                        oRowNum = String.Format(",ROWNUM,ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO,{0}.CH_NO,{0}.OPE_SERIAL_NO ORDER BY {0}.{1}SERIAL_NO ) AS ROWNUM_S", TblNm, KbnNm)
                                    Case Else
                                        oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO AND w.CH_NO = {1}.CH_NO", tbl, TblNm)
                                        oRowNum = String.Format(",ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO,{0}.CH_NO ORDER BY {0}.{1}SERIAL_NO) AS ROWNUM", TblNm, KbnNm)
                                End Select

                            Case ENUM_PROC_UNIT.SERIAL
                                ' At serial grain a table that is the screen's own serial table
                                ' joins one-to-one on SERIAL_NO; every other table is numbered
                                ' within its case.
                                Select Case True
                                    Case pFormId = CST_FORM_DISEASE AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE _
                                        , pFormId = CST_FORM_OPE AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE _
                                        , pFormId = CST_FORM_TEST AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT _
                                        , pFormId = CST_FORM_CARE AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE _
                                        , pFormId = CST_FORM_CB_CHI AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD _
                                        , pFormId = CST_FORM_CB_CHI AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB _
                                        , pFormId = CST_FORM_EMERGENCY AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY _
                                        , pFormId = CST_FORM_PATH AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH _
                                        , pFormId = CST_FORM_LEND AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND
                                        ' No oSql or row number: each work row already stands for
                                        ' one serial of this table.
                                        oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO AND w.CH_NO = {1}.CH_NO AND w.SERIAL_NO = {1}.{2}SERIAL_NO", tbl, TblNm, KbnNm)
                                    Case Else
                                        ' Work rows are grouped to distinct cases so a case listed
                                        ' with several serials is read once; the host filter sits
                                        ' inside the grouping, and {2}{3} follow a PATIENT_NO IS
                                        ' NOT NULL condition.
                                        oSql = "SELECT w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO {0}  FROM (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                                            & " FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO) AS w {1} WHERE w.PATIENT_NO IS NOT NULL{2}{3}"
                                        Select Case TblCd
                                            Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR
                                                ' On the operation screen each work row is one
                                                ' operation, so doctors join on w.SERIAL_NO =
                                                ' OPE_SERIAL_NO.
                                                If pFormId = CST_FORM_OPE Then
                                                    oSql = "SELECT w.PATIENT_NO,w.HSP_HISTORY_NO,w.CH_NO {0}  FROM MTW_SEARCH_WORK AS w {1} WHERE w.HOST_NM = @HOST_NM{2}{3}"
                                                    oJoin = String.Format("  LEFT JOIN {0} " _
                                                        & "  ON w.PATIENT_NO				= {0}.PATIENT_NO " _
                                                        & " AND w.HSP_HISTORY_NO			= {0}.HSP_HISTORY_NO " _
                                                        & " AND w.CH_NO					= {0}.CH_NO " _
                                                        & " AND w.SERIAL_NO				= {0}.OPE_SERIAL_NO" _
                                                    , tbl, TblNm)

                                                    ' OPE_SERIAL_NO is returned as SERIAL_NO because
                                                    ' MergeDt adds SERIAL_NO to its match on the
                                                    ' operation screen; there ROWNUM_S alone names the
                                                    ' columns, as R1, R2 and so on.
                                                    oRowNum = String.Format(",{0}.OPE_SERIAL_NO AS SERIAL_NO,ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO,{0}.CH_NO,{0}.OPE_SERIAL_NO ORDER BY {0}.{1}SERIAL_NO ) AS ROWNUM_S", TblNm, KbnNm)
                                                Else
                                                    ' On other screens the two-level numbering from the
                                                    ' case-grain branch is used unchanged.
                                                    oJoin = String.Format(" LEFT JOIN (SELECT LORRIRIA_OPE.PATIENT_NO,LORRIRIA_OPE.HSP_HISTORY_NO,LORRIRIA_OPE.CH_NO,LORRIRIA_OPE.OPE_SERIAL_NO,ROW_NUMBER() OVER(PARTITION BY LORRIRIA_OPE.PATIENT_NO,LORRIRIA_OPE.HSP_HISTORY_NO,LORRIRIA_OPE.CH_NO ORDER BY LORRIRIA_OPE.OPE_SERIAL_NO) AS ROWNUM " _
                                                        & " FROM (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                                                        & " FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO ) AS w2 INNER JOIN LORRIRIA_OPE " _
                                                        & "   ON w2.PATIENT_NO			= LORRIRIA_OPE.PATIENT_NO " _
                                                        & "  AND w2.HSP_HISTORY_NO		= LORRIRIA_OPE.HSP_HISTORY_NO " _
                                                        & "  AND w2.CH_NO				= LORRIRIA_OPE.CH_NO) AS OPE_DOCTER " _
                                                        & "   ON w.PATIENT_NO						= OPE_DOCTER.PATIENT_NO " _
                                                        & "  AND w.HSP_HISTORY_NO					= OPE_DOCTER.HSP_HISTORY_NO " _
                                                        & "  AND w.CH_NO							= OPE_DOCTER.CH_NO " _
                                                        & " LEFT JOIN {1} " _
                                                        & "   ON OPE_DOCTER.PATIENT_NO				= {1}.PATIENT_NO " _
                                                        & "  AND OPE_DOCTER.HSP_HISTORY_NO			= {1}.HSP_HISTORY_NO " _
                                                        & "  AND OPE_DOCTER.CH_NO					= {1}.CH_NO " _
                                                        & "  AND OPE_DOCTER.OPE_SERIAL_NO			= {1}.OPE_SERIAL_NO" _
                                                        , tbl, TblNm)

                                                    oRowNum = String.Format(",ROWNUM,ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO,{0}.CH_NO,{0}.OPE_SERIAL_NO ORDER BY {0}.{1}SERIAL_NO ) AS ROWNUM_S", TblNm, KbnNm)
                                                End If
                                            Case Else
                                                ' Other serial tables are numbered within each case
                                                ' by their serial column.
                                                oJoin = String.Format(" LEFT JOIN {0} ON w.PATIENT_NO = {1}.PATIENT_NO AND w.HSP_HISTORY_NO = {1}.HSP_HISTORY_NO AND w.CH_NO = {1}.CH_NO", tbl, TblNm)
                                                oRowNum = String.Format(",ROW_NUMBER() OVER(PARTITION BY {0}.PATIENT_NO,{0}.HSP_HISTORY_NO,{0}.CH_NO ORDER BY {0}.{1}SERIAL_NO) AS ROWNUM", TblNm, KbnNm)
                                        End Select
                                End Select
                        End Select
                    Catch ex As Exception
                        Throw ' 呼び出し元にスロー
                    Finally
                        KbnNm = Nothing
                    End Try

            End Select

            ' Lending rows are limited to the chosen lending item; away from the lending screen
            ' only rows whose BACK_DT is NULL are joined.
            If TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND Then
                If pFormId = CST_FORM_LEND Then
                    oJoin = oJoin & String.Format(" AND @LENDITEM_CD = {0}.LENDITEM_CD", TblNm)
                Else
                    oJoin = oJoin & String.Format(" AND @LENDITEM_CD = {0}.LENDITEM_CD AND {0}.BACK_DT IS NULL", TblNm)
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' テーブルの保持単位を取得
    ''' </summary>
    ''' <param name="TblCd">対象テーブル[IN]</param>
    ''' <param name="Tbl">読み込み用テーブル名[IN/OUT]</param>
    ''' <returns>ENUM_PROC_UNIT：その単位では表せない場合Nothing</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Function getTableUnit(ByVal TblCd As Integer, ByRef Tbl As String, ByVal ProcUnit As ENUM_PROC_UNIT) As ENUM_PROC_UNIT
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "テーブルの保持単位を取得 START")

        Dim unit As ENUM_PROC_UNIT
        Try
            Select Case TblCd
                ' The result is the grain the table's rows are stored at. Tbl may also be
                ' rewritten to a derived table aliased like the real one, and an unlisted code
                ' returns the default NONE, for which getTblInfo has no branch.
                Case clsMSRCOMMON.Enum_Tbl_CD.QUAVOTEC_BASICINFO, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_FML_INFO
                    unit = ENUM_PROC_UNIT.PATIENT

                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_HSP_DEPT
                    unit = ENUM_PROC_UNIT.HSP

                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_MED_COST
                    '診療科情報の単位特定
                    If ProcUnit = ENUM_PROC_UNIT.HSP Then
                        Select Case TELREMEX.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00012)
                            ' The source becomes a derived table holding per-admission sums of
                            ' MED_COST01 to MED_COST45 over cases with CH_NO > 0, with MAX for the
                            ' date and user columns. It is given CH_NO 0 and aliased LORRIRIA_MED_COST,
                            ' so the caller's join at CH_NO 0 still resolves.
                            Case clsConst.Enum_MedCostInput.HspNoDetail, clsConst.Enum_MedCostInput.HspDeptNoDetail
                                '入院単位でのCSV出力時は診療科情報を合算する
                                Tbl = "(SELECT m.PATIENT_NO,m.HSP_HISTORY_NO,0 AS CH_NO,SUM(m.MED_COST01) AS MED_COST01,SUM(m.MED_COST02) AS MED_COST02,SUM(m.MED_COST03) AS MED_COST03,SUM(m.MED_COST04) AS MED_COST04,SUM(m.MED_COST05) AS MED_COST05,SUM(m.MED_COST06) AS MED_COST06,SUM(m.MED_COST07) AS MED_COST07,SUM(m.MED_COST08) AS MED_COST08,SUM(m.MED_COST09) AS MED_COST09,SUM(m.MED_COST10) AS MED_COST10,SUM(m.MED_COST11) AS MED_COST11,SUM(m.MED_COST12) AS MED_COST12,SUM(m.MED_COST13) AS MED_COST13,SUM(m.MED_COST14) AS MED_COST14,SUM(m.MED_COST15) AS MED_COST15,SUM(m.MED_COST16) AS MED_COST16,SUM(m.MED_COST17) AS MED_COST17,SUM(m.MED_COST18) AS MED_COST18,SUM(m.MED_COST19) AS MED_COST19,SUM(m.MED_COST20) AS MED_COST20,SUM(m.MED_COST21) AS MED_COST21,SUM(m.MED_COST22) AS MED_COST22,SUM(m.MED_COST23) AS MED_COST23,SUM(m.MED_COST24) AS MED_COST24,SUM(m.MED_COST25) AS MED_COST25,SUM(m.MED_COST26) AS MED_COST26,SUM(m.MED_COST27) AS MED_COST27,SUM(m.MED_COST28) AS MED_COST28,SUM(m.MED_COST29) AS MED_COST29,SUM(m.MED_COST30) AS MED_COST30,SUM(m.MED_COST31) AS MED_COST31,SUM(m.MED_COST32) AS MED_COST32,SUM(m.MED_COST33) AS MED_COST33,SUM(m.MED_COST34) AS MED_COST34,SUM(m.MED_COST35) AS MED_COST35,SUM(m.MED_COST36) AS MED_COST36,SUM(m.MED_COST37) AS MED_COST37,SUM(m.MED_COST38) AS MED_COST38,SUM(m.MED_COST39) AS MED_COST39,SUM(m.MED_COST40) AS MED_COST40,SUM(m.MED_COST41) AS MED_COST41,SUM(m.MED_COST42) AS MED_COST42,SUM(m.MED_COST43) AS MED_COST43,SUM(m.MED_COST44) AS MED_COST44,SUM(m.MED_COST45) AS MED_COST45,MAX(m.DATA_CAPTURE_DT) AS DATA_CAPTURE_DT,MAX(m.NEW_REG_DT) AS NEW_REG_DT,MAX(m.LASTUPDUSER_CD) AS LASTUPDUSER_CD,MAX(m.LASTUPD_DT) AS LASTUPD_DT " _
                                        & " FROM (SELECT PATIENT_NO,HSP_HISTORY_NO,HOST_NM FROM MTW_SEARCH_WORK GROUP BY PATIENT_NO,HSP_HISTORY_NO,HOST_NM) AS w INNER JOIN LORRIRIA_MED_COST	AS m	 ON w.PATIENT_NO	 = m.PATIENT_NO" _
                                        & "									AND w.HSP_HISTORY_NO = m.HSP_HISTORY_NO" _
                                        & " WHERE w.HOST_NM = @HOST_NM   AND m.CH_NO   > 0" _
                                        & " GROUP BY m.PATIENT_NO,m.HSP_HISTORY_NO) AS LORRIRIA_MED_COST"
                        End Select
                        ' Admission-grain output reads medical costs at HSP grain whether or not
                        ' the derived table replaced Tbl; Exit Select leaves the table-code Select
                        ' and skips the CH assignment below.
                        unit = ENUM_PROC_UNIT.HSP
                        Exit Select
                    End If
                    unit = ENUM_PROC_UNIT.CH

                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CH, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LOW_BD _
                   , clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_D_PROCEDURE, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OTHER_DEPT _
                   , clsMSRCOMMON.Enum_Tbl_CD.MTW_DPC, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_HIST   '上位項目,DPC毎

                    unit = ENUM_PROC_UNIT.CH

                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_ACCDT, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_DISEASE _
                   , clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR _
                   , clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CARE, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_INSPECT _
                   , clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_CB_CHILD _
                   , clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_EMERGENCY, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_PATH _
                   , clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_TUMOR_DATA                                    '症例連番
                    unit = ENUM_PROC_UNIT.SERIAL

                    'LENDITEMは貸出項目
                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LENDITM
                    ' Lending items are stored at three levels in one table: patient rows with
                    ' HSP_HISTORY_NO and CH_NO 0, admission rows with CH_NO 0, and case rows. Each
                    ' derived table picks, per item group, the level named by that group's unit
                    ' parameter from setDbParam.
                    Select Case ProcUnit
                        Case ENUM_PROC_UNIT.PATIENT     '患者単位
                            ' Patient grain: only patient-level values are shown; an item group
                            ' whose unit is not the per-patient value yields NULL.
                            Tbl = "(SELECT ib.PATIENT_NO,ib.HSP_HISTORY_NO,ib.CH_NO" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     ELSE NULL END AS RECORD_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    ELSE NULL END AS SUMMARY_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   ELSE NULL END AS SUMMARY_APPROVAL_DT" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     ELSE NULL END AS OTHER1_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     ELSE NULL END AS OTHER2_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     ELSE NULL END AS OTHER3_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
                                & " FROM (SELECT PATIENT_NO " _
                                & " FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM" _
                                & " GROUP BY PATIENT_NO ) AS r INNER JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
                                & "									AND 0					    = ib.HSP_HISTORY_NO" _
                                & "									AND 0					    = ib.CH_NO) AS LORRIRIA_LENDITM"
                        Case ENUM_PROC_UNIT.HSP         '入院単位
                            ' Admission grain: record and other items come from the admission row
                            ' or the patient row, and summary items may also come from the case
                            ' whose MAIN_DPM_FLG equals @FLG_CD_ON. Admissions with no
                            ' admission-level lending row are absent from this derived table.
                            Tbl = "(SELECT ih.PATIENT_NO,ih.HSP_HISTORY_NO,ih.CH_NO" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     ELSE NULL END AS RECORD_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    ELSE NULL END AS SUMMARY_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALH THEN ih.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   ELSE NULL END AS SUMMARY_APPROVAL_DT" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     ELSE NULL END AS OTHER1_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     ELSE NULL END AS OTHER2_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     ELSE NULL END AS OTHER3_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
                                & " FROM (SELECT PATIENT_NO,HSP_HISTORY_NO " _
                                & " FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM   AND HSP_HISTORY_NO	> 0" _
                                & " GROUP BY PATIENT_NO,HSP_HISTORY_NO ) AS r INNER JOIN LORRIRIA_LENDITM  AS ih	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
                                & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
                                & "									AND 0					    = ih.CH_NO " _
                                & " LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
                                & "									AND 0					    = ib.HSP_HISTORY_NO" _
                                & "									AND 0					    = ib.CH_NO " _
                                & " LEFT JOIN LORRIRIA_CH                ON r.PATIENT_NO		    = LORRIRIA_CH.PATIENT_NO" _
                                & "									AND r.HSP_HISTORY_NO	    = LORRIRIA_CH.HSP_HISTORY_NO" _
                                & "									AND @FLG_CD_ON = LORRIRIA_CH.MAIN_DPM_FLG " _
                                & " LEFT JOIN LORRIRIA_LENDITM  AS ic    ON LORRIRIA_CH.PATIENT_NO		= ic.PATIENT_NO" _
                                & "									AND LORRIRIA_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" _
                                & "									AND LORRIRIA_CH.CH_NO            = ic.CH_NO) AS LORRIRIA_LENDITM"
                        Case ENUM_PROC_UNIT.CH, ENUM_PROC_UNIT.SERIAL         '症例単位
                            ' Case grain: each item group takes case, admission or patient values
                            ' by its unit, for work rows with admission and case above 0, and only
                            ' where a case-level lending row exists.
                            Tbl = "(SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT          WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.RECORD_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     ELSE NULL END AS RECORD_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" _
                                & ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    ELSE NULL END AS SUMMARY_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALH THEN ih.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   ELSE NULL END AS SUMMARY_APPROVAL_DT" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.OTHER1_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     ELSE NULL END AS OTHER1_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.OTHER2_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     ELSE NULL END AS OTHER2_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.OTHER3_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     ELSE NULL END AS OTHER3_RECEIPT_DT" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" _
                                & ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" _
                                & "  FROM (SELECT PATIENT_NO,HSP_HISTORY_NO,CH_NO " _
                                & " FROM MTW_SEARCH_WORK WHERE HOST_NM = @HOST_NM   AND HSP_HISTORY_NO	> 0" _
                                & "   AND CH_NO				> 0 GROUP BY PATIENT_NO,HSP_HISTORY_NO,CH_NO ) AS r INNER JOIN LORRIRIA_LENDITM  AS ic	 ON r.PATIENT_NO		    = ic.PATIENT_NO" _
                                & "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" _
                                & "									AND r.CH_NO				    = ic.CH_NO " _
                                & " LEFT JOIN LORRIRIA_LENDITM	AS ih	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
                                & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
                                & "									AND 0					    = ih.CH_NO " _
                                & " LEFT JOIN LORRIRIA_LENDITM	AS ib	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
                                & "									AND 0					    = ib.HSP_HISTORY_NO" _
                                & "									AND 0					    = ib.CH_NO) AS LORRIRIA_LENDITM"
                            ' Exit Try skips the assignment below, so lending items report CH for
                            ' serial output too.
                            unit = ENUM_PROC_UNIT.CH
                            Exit Try

                    End Select
                    ' Patient and admission outputs report the output grain itself, so getTblInfo
                    ' treats the derived table as already matching and only joins it.
                    unit = ProcUnit

                    '貸出
                Case clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_LEND
                    ' Mirrors the override in getTblInfo: serial grain on the lending screen, case
                    ' grain elsewhere.
                    If pFormId = CST_FORM_LEND Then
                        unit = ENUM_PROC_UNIT.SERIAL    '個別
                    Else
                        unit = ENUM_PROC_UNIT.CH        '症例
                    End If

            End Select
        Catch ex As Exception
            Throw
        End Try

        Return unit
    End Function

    ''' <summary>
    ''' SQL文の項目部分を生成
    ''' </summary>
    ''' <param name="row">項目データの入ったデータロウ</param>
    ''' <param name="Tbl">対象テーブル名称</param>
    ''' <param name="Field">対象項目名称</param>
    ''' <param name="TblNm">テーブル使用名（無い場合Tbl）</param>
    ''' <param name="NamePlus">属性名接頭文字列</param>
    ''' <returns>生成SQL</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Function setColString(ByVal row As DataRow, ByVal Tbl As String, ByVal Field As String, Optional ByVal TblNm As String = Nothing, Optional ByVal NamePlus As String = Nothing, Optional ByVal NotConv As Boolean = False) As String
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "SQL文項目名生成 START")

        Dim result As String
        Dim chkConvMode As String
        Try
            'テーブル.項目指定
            If row(Field).ToString.IndexOf(".") >= 0 Then
                ' A field name that already contains a dot is taken as a full column reference and
                ' used as it is.
                result = row(Field).ToString
            Else
                If Not TblNm Is Nothing Then
                    ' TblNm, when given, takes the place of the table name held in the row's Tbl
                    ' column.
                    result = String.Format("{0}.{1}", TblNm, row(Field).ToString)
                Else
                    result = String.Format("{0}.{1}", row(Tbl).ToString, row(Field).ToString)
                End If
            End If

            '併せて行うべき項目の有無は？
            If Not NotConv AndAlso Not String.IsNullOrEmpty(row("CONVERTING").ToString) Then
                ' CONVERTING is matched without regard to case; the codes below wrap the column in
                ' SQL, and any other text is used as a format string.
                chkConvMode = row("CONVERTING").ToString.ToUpper
                Select Case chkConvMode
                        '共通型

                    Case "FLG"
                        ' Flag columns show the ON name only; any other value, NULL included,
                        ' becomes NULL because the CASE has no ELSE.
                        result = String.Format("CASE {0} WHEN @FLG_CD_ON THEN @FLG_NM_ON END", result)

                    Case "CHK"
                        ' Check columns map the on and off codes to their names; other values
                        ' become NULL.
                        result = String.Format("CASE {0} WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END", result)

                    Case "DT"
                        result = String.Format("CONVERT(VARCHAR,{0},111)", result)  '111で日付変換(スラッシュ表記で返す)

                    Case "ZIP_CD"
                        ' Example: 1234567 becomes 123-4567; NULL and values shorter than 4
                        ' characters pass through unchanged.
                        result = String.Format("CASE WHEN {0} IS NULL OR LEN({0}) < 4 THEN {0} ELSE SUBSTRING({0},1,3) + '-' + SUBSTRING({0},4,LEN({0})-3) END", result)

                        'マスク
                    Case "MASK_NAME"
                        ' Without the privacy flag the column reference is replaced by a fixed
                        ' literal, so the stored value is not selected at all.
                        If Not pPrivacy Then result = String.Format("'{0}'", "＊＊　＊＊＊")

                    Case "MASK_KNAME"
                        If Not pPrivacy Then result = String.Format("'{0}'", "** ***")

                    Case "MASK_PRIVACY"
                        If Not pPrivacy Then result = String.Format("'{0}'", "*****")

                    Case "MASK_DT"
                        If Not pPrivacy Then
                            result = String.Format("'{0}'", "*****")
                        Else
                            ' With the privacy flag a masked date is formatted the same way as DT.
                            result = String.Format("CONVERT(VARCHAR,{0},111)", result)
                        End If

                    Case Else
                        ' Any other CONVERTING text is a format string whose {0} receives the
                        ' column expression, so LTRIM({0}) would wrap it in LTRIM.
                        result = String.Format(row("CONVERTING").ToString, result)

                End Select
            End If

            ' Returns one select-list item with a leading comma so items can follow the key
            ' columns. Example: TABLE_CD 5, FIELD_CD 12 and NamePlus Nothing give the alias T5F12,
            ' which MergeDt later matches with an R and row-number prefix.
            Return String.Format(",{0} AS T{1}F{2}{3}", result, row("TABLE_CD").ToString, row("FIELD_CD").ToString, NamePlus)
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ＳＱＬへパラメータを設定
    ''' </summary>
    ''' <param name="db">DBインスタンス</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub setDbParam(ByVal db As TELREMEX.clsDB)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "ＳＱＬパラメータ設定 START")

        Dim chkmst As DataTable
        Try
            With db
                'HOST_NM
                .setParamDa("@HOST_NM", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' Every parameter any generated fragment may use is bound here, each time a
                ' statement is prepared. @HOST_NM limits work-table rows to those stored under
                ' clsConst.CST_HOST_NM.
                .setValDa("@HOST_NM", clsConst.CST_HOST_NM)

                'チェックボックス（フラグ）変換文字
                .setParamDa("@CHK_CD_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setParamDa("@CHK_CD_OFF", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setValDa("@CHK_CD_ON", clsConst.Enum_Chk.ChkOn, False)
                .setValDa("@CHK_CD_OFF", clsConst.Enum_Chk.ChkOff, False)
                .setParamDa("@CHK_NM_ON", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@CHK_NM_OFF", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' The check-name table is disposed in Finally even when a lookup throws.
                chkmst = clsConst.getExist
                Try
                    .setValDa("@CHK_NM_ON", getDtItem(chkmst, clsConst.Enum_Chk.ChkOn))
                    .setValDa("@CHK_NM_OFF", getDtItem(chkmst, clsConst.Enum_Chk.ChkOff))
                Finally
                    chkmst.Dispose()
                    chkmst = Nothing
                End Try

                'チェックボックス（フラグ）変換文字
                .setParamDa("@FLG_CD_ON", TELREMEX.clsDB.Enum_dbType.dbInt)
                .setValDa("@FLG_CD_ON", clsConst.Enum_CheckBox_Flg.CheckOn, False)
                .setParamDa("@FLG_NM_ON", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' @FLG_NM_ON is the text printed for FLG columns by setColString.
                .setValDa("@FLG_NM_ON", getDtItem(clsConst.getCheckBox, clsConst.Enum_CheckBox_Flg.CheckOn))

                'マスク対応項目設定
                .setParamDa("@FIXED_DEPT_CHANGE_HSP", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@FIXED_DEPT_CHANGE_HSP", clsConst.Enum_HspChannel_Fix1.ChangeDept, False)
                .setParamDa("@FIXED_DEPT_CHANGE_OUT", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@FIXED_DEPT_CHANGE_OUT", clsConst.Enum_DiscchargeCannel_Fix1.ChangeDept, False)

                .setParamDa("@FIXED_MAINDISEASE", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setValDa("@FIXED_MAINDISEASE", clsConst.Enum_Disease_Div_Fix1.MainDisease)

                '貸出項目関連パラメータ
                .setParamDa("@LENDITEM_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                ' @LENDITEM_CD limits lending rows in the joins getTblInfo builds.
                .setValDa("@LENDITEM_CD", pLendItem)

                .setParamDa("@LENDITEM_M", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDITEM_S", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDITEM_1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDITEM_2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDITEM_3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                .setValDa("@LENDITEM_M", clsConst.Enum_Lenditem.MedicalRecord, False)
                .setValDa("@LENDITEM_S", clsConst.Enum_Lenditem.Summary, False)
                .setValDa("@LENDITEM_1", clsConst.Enum_Lenditem.LendItem3, False)
                .setValDa("@LENDITEM_2", clsConst.Enum_Lenditem.LendItem4, False)
                .setValDa("@LENDITEM_3", clsConst.Enum_Lenditem.LendItem5, False)


                .setParamDa("@LENDUNIT_VALB", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDUNIT_VALH", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDUNIT_VALC", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' These are the unit codes the CASE expressions in getTableUnit compare against to
                ' choose patient (ib), admission (ih) or case (ic) lending rows.
                .setValDa("@LENDUNIT_VALB", clsConst.Enum_LendUnit.Each_Patient, False)
                .setValDa("@LENDUNIT_VALH", clsConst.Enum_LendUnit.Each_Hosp, False)
                .setValDa("@LENDUNIT_VALC", clsConst.Enum_LendUnit.Each_Dept, False)


                .setParamDa("@LENDUNIT_M", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDUNIT_S", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDUNIT_1", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDUNIT_2", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@LENDUNIT_3", TELREMEX.clsDB.Enum_dbType.dbNVarChar)

                ' Each item group's unit is reset for every statement, then set from the rows of
                ' getLendItemAll.
                .setValDa("@LENDUNIT_M", String.Empty)
                .setValDa("@LENDUNIT_S", String.Empty)
                .setValDa("@LENDUNIT_1", String.Empty)
                .setValDa("@LENDUNIT_2", String.Empty)
                .setValDa("@LENDUNIT_3", String.Empty)

                Dim lenditmKey As String
                ' Rows are matched by LENDITEM_CD; other codes are ignored, and a repeated code
                ' keeps the last unit read.
                For Each dr As DataRow In getLendItemAll.Rows
                    lenditmKey = dr.Item("LENDITEM_CD").ToString
                    Select Case lenditmKey
                        Case clsConst.Enum_Lenditem.MedicalRecord         '診療費用
                            .setValDa("@LENDUNIT_M", dr.Item("UNIT_CD").ToString, False)

                        Case clsConst.Enum_Lenditem.Summary     'DPC等(上位項目)
                            .setValDa("@LENDUNIT_S", dr.Item("UNIT_CD").ToString, False)

                        Case clsConst.Enum_Lenditem.LendItem3        '緊急搬送等
                            .setValDa("@LENDUNIT_1", dr.Item("UNIT_CD").ToString, False)

                        Case clsConst.Enum_Lenditem.LendItem4
                            .setValDa("@LENDUNIT_2", dr.Item("UNIT_CD").ToString, False)

                        Case clsConst.Enum_Lenditem.LendItem5
                            .setValDa("@LENDUNIT_3", dr.Item("UNIT_CD").ToString, False)
                    End Select
                Next

            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' データテーブルのマージ
    ''' </summary>
    ''' <param name="ProcUnit">処理単位[IN]</param>
    ''' <param name="TblCd">テーブルコード[IN]</param>
    ''' <param name="MainDt">結合先データテーブル[IN/OUT]</param>
    ''' <param name="SubDt">結合するデータテーブル[IN/OUT]</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Sub MergeDt(ByVal ProcUnit As ENUM_PROC_UNIT, ByVal TblCd As Integer, ByRef MainDt As DataTable, ByRef SubDt As DataTable)
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "データテーブルのマージ START")

        Dim col As String
        Dim pDt As DataTable = Nothing
        Dim CnKugiri1 As Integer = 0
        Try
            ' The copy is searched with Select while the original is written, and since no rows
            ' are added, a row's index in the copy is its index in MainDt.
            pDt = MainDt.Copy()

            ' BeginLoadData turns off notifications, index maintenance and constraints during the
            ' writes until EndLoadData.
            MainDt.BeginLoadData()
            For Each Sdr As DataRow In SubDt.Rows
                Dim sdt As String

                ' Match keys grow with the grain. Example at case grain: PATIENT_NO 00012,
                ' admission 2, case 1 gives PATIENT_NO = '00012' AND HSP_HISTORY_NO = 2 AND CH_NO
                ' = 1; the patient number is quoted, the numeric keys are not.
                sdt = String.Format("{0} = '{1}'", "PATIENT_NO", Sdr("PATIENT_NO").ToString)
                If ProcUnit <> ENUM_PROC_UNIT.PATIENT Then
                    sdt &= String.Format(" AND {0} = {1}", "HSP_HISTORY_NO", Sdr("HSP_HISTORY_NO").ToString)
                    If ProcUnit <> ENUM_PROC_UNIT.HSP Then
                        sdt &= String.Format(" AND {0} = {1}", "CH_NO", Sdr("CH_NO").ToString)
                        If pFormId = CST_FORM_OPE AndAlso TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR Then
                            ' Operation doctors on the operation screen also match on SERIAL_NO,
                            ' which getTblInfo returns as an alias of OPE_SERIAL_NO.
                            sdt &= String.Format(" AND {0} = {1}", "SERIAL_NO", Sdr("SERIAL_NO").ToString)
                        End If
                    End If
                End If

                ' Every main row with the same keys receives the values, and a secondary row with
                ' no matching main row is dropped.
                For Each Mdr As DataRow In pDt.Select(sdt)
                    For Each dc As DataColumn In SubDt.Columns
                        If TblCd = clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR Then
                            If pFormId = CST_FORM_OPE Then
                                col = String.Format("R{0}{1}", Sdr("ROWNUM_S").ToString, dc.ColumnName)
                            Else
                                ' Two-level name: ROWNUM 1 and ROWNUM_S 2 with column T7F4 give
                                ' R1S2T7F4.
                                col = String.Format("R{0}S{1}{2}", Sdr("ROWNUM").ToString, Sdr("ROWNUM_S").ToString, dc.ColumnName)
                            End If
                        Else
                            ' ROWNUM 3 with column T7F4 gives R3T7F4. Every secondary column, keys
                            ' included, is tried.
                            col = String.Format("R{0}{1}", Sdr("ROWNUM").ToString, dc.ColumnName)
                        End If
                        ' Only columns already built into the main table receive data; a row
                        ' number beyond those columns is dropped.
                        If MainDt.Columns.Contains(col) Then
                            ' Values are stored as text, so DBNull becomes an empty string.
                            MainDt.Rows.Item(pDt.Rows.IndexOf(Mdr)).Item(col) = Sdr(dc.ColumnName).ToString
                        End If
                    Next
                Next
            Next

            MainDt.EndLoadData()
            ' AcceptChanges leaves the merged table with no pending changes before the next merge
            ' copies it.
            MainDt.AcceptChanges()

        Catch ex As Exception
            Throw
        Finally
            If pDt IsNot Nothing Then
                pDt.Dispose()
            End If
            pDt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ＣＳＶの出力
    ''' </summary>
    ''' <param name="CsvFile">出力ファイル名</param>
    ''' <param name="Header">日時の入ったＣＳＶ表題ヘッダー行</param>
    ''' <param name="dt">データの入ったデータテーブル</param>
    ''' <returns>Boolean：True/正常、False/異常終了</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' </history>
    Private Function OutCsv(ByVal CsvFile As String, ByRef Header As String, ByRef dt As DataTable) As Boolean
        clsSysMst.logEx(clsSysMst.logLevel.DBG, Me.GetType.Assembly.GetName.Name, Me.GetType.Name, System.Reflection.MethodInfo.GetCurrentMethod().Name, CST_LOG_PRODUCT, CST_LOG_CLASS, "ＣＳＶの出力 START")

        ' The file is written in Shift-JIS.
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim splitter As String = Nothing
        Dim csvStrBase As String = Nothing
        Dim csvSb As System.Text.StringBuilder
        Try
            csvSb = New System.Text.StringBuilder

            ' With BOXED each value is wrapped in double quotes: the separator closes and reopens
            ' quotes, and the line template adds the outer pair, so A and B become "A","B".
            If OptChk(ENUM_OPT_CHK.BOXED) Then
                splitter = ""","""
                csvStrBase = """{0}""" & System.Environment.NewLine
            Else
                splitter = ","
                csvStrBase = "{0}" & System.Environment.NewLine
            End If

            ' The header line is written as given, with no quoting or escaping, before the data
            ' rows.
            csvSb.Append(Header & System.Environment.NewLine)

            If OptChk(ENUM_OPT_CHK.BOXED) Then
                For Each dr As DataRow In dt.Rows
                    For i As Integer = 0 To dt.Columns.Count - 1
                        ' Embedded quotes are doubled in the DataTable itself before joining, so
                        ' He said "hi" becomes He said ""hi"".
                        If dr.Item(i).ToString.IndexOf(""""c) > -1 Then
                            dr.Item(i) = dr.Item(i).ToString.Replace("""", """""")
                        End If
                    Next
                    ' String.Join converts each item with ToString, so DBNull appears as an empty
                    ' field.
                    csvSb.Append(String.Format(csvStrBase, String.Join(splitter, dr.ItemArray)))
                Next
            Else
                For Each dr As DataRow In dt.Rows
                    ' Without BOXED values are joined with plain commas and left unescaped.
                    csvSb.Append(String.Format(csvStrBase, String.Join(splitter, dr.ItemArray)))
                Next
            End If

            ' The whole file is built in memory and written in one call, replacing any existing
            ' file.
            My.Computer.FileSystem.WriteAllText(CsvFile, csvSb.ToString, False, enc)

            Return True

        Catch ex As System.IO.IOException
            ' An IOException shows E0013 with its message and returns False; any other exception
            ' propagates to exeCsvOut.
            Call TELREMEX.clsSysMst.showMsgEx("E0013", "ファイルの作成", ex.Message)
            Return False
        Catch ex As Exception
            Throw ' 呼び出し元にスロー
        Finally
            enc = Nothing
            splitter = Nothing
            csvStrBase = Nothing
            csvSb = Nothing
        End Try
    End Function

End Class
