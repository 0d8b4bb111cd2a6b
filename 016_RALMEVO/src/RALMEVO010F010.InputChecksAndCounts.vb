' Checks the form's link-target choices before a run, shows running counts for each link process,
' and supplies helpers that count CSV records, back up processed files, open a follow-on screen
' and cancel the form. The three check functions share one order. ValidateChildren comes first. If
' nothing is selected, a message is shown and the function returns at once. Otherwise each
' per-file problem is gathered with addErrList, and all of them are shown together through
' nextErrForm when getErrCount is above zero. CntSet is public so callers can push running totals
' into the label group picked by the process enum, and it yields to the message loop every
' thousandth record. moveBackUpFile moves or copies a file into a folder named with a timestamp,
' then prunes old folders down to a generation count read from the environment master.
Imports TELREMEX
Imports BRIVIVEL

Partial Public Class RALMEVO010F010
    Inherits RALMEVO000F010

#Region "定数定義"

#End Region

#Region "フィールド宣言"

#End Region

    ''' <summary>
    ''' Checks the general link section: fails when control validation fails, fails with a message
    ''' when none of the eight checkboxes is ticked, then requires each ticked box's paired text box
    ''' to name a file that exists. Returns True only when no error was collected.
    ''' </summary>
    Private Function chkInput() As Boolean

        ' Writes a DBG-level log entry, taking the method name from reflection so the entry
        ' follows any rename.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod().Name, "入力チェック Start")

        '----------------------------
        '▽入力チェック
        '----------------------------
        Try
            '【指定された項目・および連携対象が選択されているかチェック】-------------------------------------
            If ValidateChildren() = False Then
                ' A validation failure returns straight away, without touching the error list.
                Return False
            End If

            '[連携対象チェック]---------------------------------------------------------------------------

            'チェック対象――それぞれ
            Dim chks As New List(Of CheckBox)
            ' chks and txts are parallel lists, so index i pairs a checkbox with its file text
            ' box. Any new pair must be added to both lists in the same order. Index 0 gets the
            ' wildcard handling below, so inserting a pair ahead of it would move that behaviour
            ' to another row.
            Dim txts As New List(Of TextBox)

            chks.Add(chk032RALMEVO010F010)
            txts.Add(txt033RALMEVO010F010)

            chks.Add(chk044RALMEVO010F010)
            txts.Add(txt045RALMEVO010F010)

            chks.Add(chk052RALMEVO010F010)
            txts.Add(txt053RALMEVO010F010)

            chks.Add(chk060RALMEVO010F010)
            txts.Add(txt061RALMEVO010F010)

            chks.Add(chk068RALMEVO010F010)
            txts.Add(txt069RALMEVO010F010)

            chks.Add(chk076RALMEVO010F010)
            txts.Add(txt077RALMEVO010F010)

            chks.Add(chk084RALMEVO010F010)
            txts.Add(txt085RALMEVO010F010)

            chks.Add(chk092RALMEVO010F010)
            txts.Add(txt093RALMEVO010F010)

            'チェック・有無
            Dim wChked As Boolean = False
            ' One ticked box is enough, so the loop stops at the first one found.
            For Each w_Chk As CheckBox In chks
                If w_Chk.Checked Then
                    wChked = True
                    Exit For
                End If
            Next

            If Not wChked Then
                '対象がいるよ
                showMsg("E0014", "連携対象", Nothing)
                ' A missing selection is reported at once through showMsg, unlike per-file
                ' problems, which are gathered and reported together later.
                Return False
            End If

            '[チェック対象の入力チェック(有りの場合・必須・存在)]---------------------------------------------
            For i As Integer = 0 To chks.Count - 1
                ' Rows that are not ticked skip both the required check and the existence check,
                ' so any path left in their text boxes is ignored.
                If chks(i).Checked = False Then Continue For

                ' An empty path gives E0014. A path that is not empty but is not an existing file
                ' gives E0015, except for index 0, which gets a second chance below.
                If String.IsNullOrEmpty(txts(i).Text) Then
                    '入力してね
                    addErrList("E0014", txts(i).Name, chks(i).Text, "連携ファイル", Nothing)

                ElseIf System.IO.File.Exists(txts(i).Text) = False Then
                    '存在しねえべ
                    If i = 0 Then
                        'チェック状態  年令対象者マスタ or 健診対象者情報ファイル(すべて)・データがある
                        Dim w_DirectoryPath As String = System.IO.Path.GetDirectoryName(txts(i).Text)
                        ' For the first pair only, the text may be a folder plus a file pattern.
                        ' For example, C:\in\*.csv splits into C:\in and *.csv, and GetFiles
                        ' accepts the entry if at least one file matches, even though File.Exists
                        ' failed on the literal text.
                        Dim w_FileName As String = System.IO.Path.GetFileName(txts(i).Text)

                        ' A null or empty folder part or file part, or a folder that does not
                        ' exist, fails without searching and adds an error to the list.
                        If (String.IsNullOrEmpty(w_DirectoryPath) = True OrElse String.IsNullOrEmpty(w_FileName) = True OrElse _
                            System.IO.Directory.Exists(w_DirectoryPath) = False OrElse _
                            System.IO.Directory.GetFiles(w_DirectoryPath, w_FileName).Length = 0) Then

                            ' Adds one E0015 per failing row, passing the row's checkbox text so
                            ' the message names which link target failed.
                            addErrList("E0015", txts(i).Name, chks(i).Text,
                                       "指定されている連携ファイル",
                                       "必要ファイル:" & txts(i).Text)
                        End If

                    Else
                        ' Every row other than index 0 needs an exact path to an existing file; a
                        ' pattern is not accepted there.
                        addErrList("E0015", txts(i).Name, chks(i).Text,
                                       "指定されている連携ファイル",
                                       "必要ファイル:" & txts(i).Text)
                    End If
                End If
            Next

            ' Errors from all ticked rows are shown together through nextErrForm before False is
            ' returned, so the user sees every problem in one pass.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If
            ' Reached only when ValidateChildren passed, at least one box is ticked and no error
            ' was added.
            Return True

        Catch ex As Exception
            ' Rethrows the same exception so the caller gets the original type and stack trace.
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 入力チェック(医療費取込)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkInputCOST() As Boolean

        ' Runs the same sequence for the medical-cost import, reduced to the single pair chk120
        ' and txt121, with no pattern matching on the path.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod().Name, "入力チェック(医療費取込) Start")

        '----------------------------
        '▽入力チェック
        '----------------------------
        Try
            '【指定された項目・および連携対象が選択されているかチェック】-------------------------------------
            If ValidateChildren() = False Then
                Return False
            End If

            '[連携対象チェック]---------------------------------------------------------------------------

            If Not chk120RALMEVO010F010.Checked Then
                '対象がいるよ
                showMsg("E0014", "連携対象", Nothing)
                ' If chk120 is not ticked there is nothing to import, so the message is shown and
                ' the function stops before the file checks.
                Return False
            End If

            '[チェック対象の入力チェック(有りの場合・必須・存在)]---------------------------------------------
            If String.IsNullOrEmpty(txt121RALMEVO010F010.Text) Then
                ' The empty-path check and the missing-file check exclude each other, so at most
                ' one error is added for this pair.
                addErrList("E0014", txt121RALMEVO010F010.Name, chk120RALMEVO010F010.Text, "連携ファイル", Nothing)

            ElseIf System.IO.File.Exists(txt121RALMEVO010F010.Text) = False Then
                addErrList("E0015", txt121RALMEVO010F010.Name, chk120RALMEVO010F010.Text,
                                       "指定されている連携ファイル",
                                       "必要ファイル:" & txt121RALMEVO010F010.Text)
            End If


            ' The one possible error is still routed through the shared error list and
            ' nextErrForm, so it is shown the same way as in the other checks.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If
            Return True

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' 入力チェック(貸出取込)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkInputLEND() As Boolean

        ' Checks the lending import, which has two pairs: chk130 with txt131 and chk138 with
        ' txt139. At least one must be ticked, and each ticked pair is checked on its own, so
        ' errors for both files can come back from a single call.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod().Name, "入力チェック(貸出取込) Start")

        Try
            '【指定された項目・および連携対象が選択されているかチェック】-------------------------------------
            If ValidateChildren() = False Then
                Return False
            End If

            '[連携対象チェック]---------------------------------------------------------------------------

            If chk130RALMEVO010F010.Checked = False AndAlso _
                chk138RALMEVO010F010.Checked = False Then
                '対象がいるよ
                showMsg("E0014", "連携対象", Nothing)
                ' Both boxes unticked means there is no target, and the function returns before
                ' either file is checked.
                Return False
            End If

            '[チェック対象の入力チェック(有りの場合・必須・存在)]---------------------------------------------
            '	貸出ファイル(チェック有りの場合・必須)
            If chk130RALMEVO010F010.Checked Then
                ' Each pair gets either E0014 for an empty path or E0015 for a file that does not
                ' exist, never both.
                If String.IsNullOrEmpty(txt131RALMEVO010F010.Text) Then
                    addErrList("E0014", txt131RALMEVO010F010.Name, chk130RALMEVO010F010.Text, "連携ファイル", Nothing)
                ElseIf System.IO.File.Exists(txt131RALMEVO010F010.Text) = False Then
                    addErrList("E0015", txt131RALMEVO010F010.Name, chk130RALMEVO010F010.Text,
                                       "指定されている連携ファイル",
                                       "必要ファイル:" & txt131RALMEVO010F010.Text)
                End If
            End If

            '	返却ファイル(チェック有りの場合・必須)
            If chk138RALMEVO010F010.Checked Then
                ' This pair is checked even when the first pair already failed, so both problems
                ' reach the error list.
                If String.IsNullOrEmpty(txt139RALMEVO010F010.Text) Then
                    addErrList("E0014", txt139RALMEVO010F010.Name, chk138RALMEVO010F010.Text, "連携ファイル", Nothing)
                ElseIf System.IO.File.Exists(txt139RALMEVO010F010.Text) = False Then
                    addErrList("E0015", txt139RALMEVO010F010.Name, chk138RALMEVO010F010.Text,
                                       "指定されている連携ファイル",
                                       "必要ファイル:" & txt139RALMEVO010F010.Text)
                End If
            End If

            ' Errors from both pairs are shown together before False is returned.
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If
            Return True

        Catch ex As Exception
            Throw
        Finally
        End Try

    End Function

    ''' <summary>
    ''' カウンター更新処理(この位置が分かり辛いかも)
    ''' </summary>
    ''' <param name="pSMode"></param>
    ''' <param name="runRefresh"></param>
    ''' <param name="pAllCnt"></param>
    ''' <param name="pOkCnt"></param>
    ''' <param name="pErrCnt"></param>
    ''' <remarks></remarks>
    Public Sub CntSet(ByVal pSMode As RALMEVO010F010.Enum_RENKEI_SYORI, ByVal runRefresh As Boolean, _
                           ByVal pAllCnt As Long, ByVal pOkCnt As Long, ByVal pErrCnt As Long, ByVal rCnt As Long, _
                           Optional ByVal pSlightErrCnt As Long = 0, _
                                                  Optional ByVal pNameChangeCnt As Long = 0) ' 2012/01/13 文字コード対応 add

        ' Writes the counts into the label group for the chosen process. Every case shows the all,
        ' OK and error counts. Only eBASIC_HSP and eBASICINFO also show the slight-error and
        ' name-change counts; the other modes ignore those optional arguments. A pSMode that
        ' matches no case changes nothing. Values use the #,##0 format, so 1234567 shows as
        ' 1,234,567 and 0 shows as 0.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod().Name, "カウンター更新 Start")

        'フォーム更新＆DoEvents
        If rCnt Mod 1000 = 0 Then
            ' With rCnt Mod 1000 = 0, pending window messages are processed at record 0, 1000,
            ' 2000 and so on. This keeps the window responsive during long loops without paying
            ' for DoEvents on every record. The call happens before the labels are updated.
            Application.DoEvents()
        End If

        Try

            'カウンター更新
            Select Case pSMode

                Case Enum_RENKEI_SYORI.eBASIC_HSP
                    'なんまる
                    lbl035RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl036RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl037RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    lbl038RALMEVO010F010.Text = pSlightErrCnt.ToString("#,##0")
                    lbl041RALMEVO010F010.Text = pNameChangeCnt.ToString("#,##0")
                    ' Setting Text alone may not repaint while the UI thread stays busy. Refresh
                    ' forces an immediate redraw, so callers pass runRefresh True when the new
                    ' numbers must be visible at once.
                    If runRefresh Then
                        lbl035RALMEVO010F010.Refresh()
                        lbl036RALMEVO010F010.Refresh()
                        lbl037RALMEVO010F010.Refresh()
                        lbl038RALMEVO010F010.Refresh()
                        lbl041RALMEVO010F010.Refresh()
                    End If

                    '「作成済」対象者項目
                Case Enum_RENKEI_SYORI.eDISEASE
                    ' Each remaining mode follows the same three-label pattern. A new process mode
                    ' needs its own case here, or its counts never reach the screen.
                    lbl047RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl048RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl049RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl047RALMEVO010F010.Refresh()
                        lbl048RALMEVO010F010.Refresh()
                        lbl049RALMEVO010F010.Refresh()
                    End If

                Case Enum_RENKEI_SYORI.eOPE
                    '対象者情報取込
                    lbl055RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl056RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl057RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl055RALMEVO010F010.Refresh()
                        lbl056RALMEVO010F010.Refresh()
                        lbl057RALMEVO010F010.Refresh()
                    End If

                Case Enum_RENKEI_SYORI.eASST
                    '	&YYYY年度作成
                    lbl063RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl064RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl065RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl063RALMEVO010F010.Refresh()
                        lbl064RALMEVO010F010.Refresh()
                        lbl065RALMEVO010F010.Refresh()
                    End If

                Case Enum_RENKEI_SYORI.eEMERGENCY
                    '	欠席情報取込
                    lbl071RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl072RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl073RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl071RALMEVO010F010.Refresh()
                        lbl072RALMEVO010F010.Refresh()
                        lbl073RALMEVO010F010.Refresh()
                    End If

                Case Enum_RENKEI_SYORI.eCB
                    '年令対象者情報取込
                    lbl079RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl080RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl081RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl079RALMEVO010F010.Refresh()
                        lbl080RALMEVO010F010.Refresh()
                        lbl081RALMEVO010F010.Refresh()
                    End If

                Case Enum_RENKEI_SYORI.eHSP_ASST
                    'すべての作成済み対象者情報取込
                    lbl087RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl088RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl089RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl087RALMEVO010F010.Refresh()
                        lbl088RALMEVO010F010.Refresh()
                        lbl089RALMEVO010F010.Refresh()
                    End If

                Case Enum_RENKEI_SYORI.eBASICINFO
                    '受診券問診票一覧
                    lbl095RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl096RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl097RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    lbl098RALMEVO010F010.Text = pSlightErrCnt.ToString("#,##0")
                    lbl101RALMEVO010F010.Text = pNameChangeCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl095RALMEVO010F010.Refresh()
                        lbl096RALMEVO010F010.Refresh()
                        lbl097RALMEVO010F010.Refresh()
                        lbl098RALMEVO010F010.Refresh()
                        lbl101RALMEVO010F010.Refresh()
                    End If

                Case Enum_RENKEI_SYORI.eMED_COST
                    '医療費取込
                    lbl123RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl124RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl125RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl123RALMEVO010F010.Refresh()
                        lbl124RALMEVO010F010.Refresh()
                        lbl125RALMEVO010F010.Refresh()
                    End If

                    '貸出取込
                Case Enum_RENKEI_SYORI.eLENDITEM
                    lbl133RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl134RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl135RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl133RALMEVO010F010.Refresh()
                        lbl134RALMEVO010F010.Refresh()
                        lbl135RALMEVO010F010.Refresh()
                    End If

                    '返却取込
                Case Enum_RENKEI_SYORI.eLEND
                    lbl141RALMEVO010F010.Text = pAllCnt.ToString("#,##0")
                    lbl142RALMEVO010F010.Text = pOkCnt.ToString("#,##0")
                    lbl143RALMEVO010F010.Text = pErrCnt.ToString("#,##0")
                    If runRefresh Then
                        lbl141RALMEVO010F010.Refresh()
                        lbl142RALMEVO010F010.Refresh()
                        lbl143RALMEVO010F010.Refresh()
                    End If

            End Select

        Catch ex As Exception
            ' Rethrows label or formatting failures so the running import sees them.
            Throw
        End Try
    End Sub

    Private Sub ralmevo010F020open()

        ' Opens RALMEVO020F010 through nextForm. Errors go to ErrorProc rather than to the caller, and
        ' the cursor is always restored.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod().Name, "医療費更新画面起動 Start")

        Dim w_formRALMEVO010F020 As RALMEVO020F010 = Nothing
        Try
            ' The wait cursor is set before the new form is built, so construction time is covered
            ' too. Finally resets the cursor even if New or nextForm throws.
            Me.Cursor = Cursors.WaitCursor

            '----------------------------
            '▽画面遷移
            '----------------------------
            w_formRALMEVO010F020 = New RALMEVO020F010
            ' A fresh RALMEVO020F010 instance is created on each call and passed to nextForm.
            nextForm(w_formRALMEVO010F020)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
            ' Only the local reference is cleared here; the form passed to nextForm is not
            ' otherwise touched.
            If w_formRALMEVO010F020 IsNot Nothing Then
                w_formRALMEVO010F020 = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the record counts of each file through the single-file overload. An empty array
    ''' returns 0. If any file fails, the exception propagates and no partial total is returned.
    ''' </summary>
    Protected Function getCsvCnt(ByVal fileNames() As String) As Integer

        log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod().Name, "複数CSVファイル行数カウント Start")

        Try
            Dim w_retCnt As Integer = 0

            For Each w_fileName As String In fileNames
                ' Passing a String selects the single-file overload rather than calling this one
                ' again.
                w_retCnt += getCsvCnt(w_fileName)
            Next

            Return w_retCnt
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 行数をカウントする
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function getCsvCnt(ByVal fileName As String) As Integer

        ' Counts parsed records rather than raw text lines, because each ReadFields call consumes
        ' one record from the parser that clsCSV supplies. The result therefore follows that
        ' parser's rules for quoting and for skipping blank lines.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod().Name, "CSV行数カウント Start")

        Try
            Dim w_retCnt As Integer = 0


            ' Both Using blocks dispose the parser and its wrapper even when reading throws, so
            ' the file is released.
            Using w_clsCSV As New clsCSV(fileName)
                Using w_TextFieldParser As Microsoft.VisualBasic.FileIO.TextFieldParser = w_clsCSV.getCSV
                    Dim w_strArrData() As String
                    Do Until w_TextFieldParser.EndOfData
                        ' The fields are read only to move the parser forward, and their values
                        ' are discarded.
                        w_strArrData = w_TextFieldParser.ReadFields()
                        w_retCnt += 1
                    Loop
                End Using
            End Using

            Return w_retCnt
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 指定されたファイルをバックアップ
    ''' </summary>
    ''' <param name="filePath"></param>
    ''' <param name="backUpDate"></param>
    ''' <remarks></remarks>
    Private Sub moveBackUpFile(ByVal filePath As String, ByVal backUpDate As DateTime, ByVal kind As Integer)

        ' Backs up one file into a new timestamped folder under a backup root next to the file.
        ' The file is moved or copied depending on rdo008. Afterwards only the newest generations
        ' of folders with the same prefix are kept.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod().Name, "ファイル移動 Start")

        Try
            '移動先の指定をします
            Dim w_backUpDirectoryName As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(filePath), CST_BACKUP_DIRECTORYNAME_ROOT)

            Dim w_backUpName As String
            ' kind selects the folder prefix: 0 gives the normal prefix, 1 gives the cost prefix,
            ' and any other value gives no prefix.
            Select Case kind
                Case 0
                    w_backUpName = CST_BACKUP_DIRECTORYNAME_NOMAL
                Case 1
                    w_backUpName = CST_BACKUP_DIRECTORYNAME_COST
                Case Else
                    w_backUpName = String.Empty
            End Select

            ' The folder name is the prefix followed by a 14-digit timestamp in yyyyMMddHHmmss
            ' form, using the invariant culture so the digits never depend on the user's locale or
            ' calendar. Because the width is fixed, sorting the names puts them in time order, and
            ' the pruning below relies on that.
            Dim w_backUpDirectoryName_New As String = System.IO.Path.Combine(w_backUpDirectoryName, w_backUpName & backUpDate.ToString("yyyyMMddHHmmss", System.Globalization.CultureInfo.InvariantCulture))
            ' The file keeps its name inside the new folder. Calls with the same backUpDate and
            ' kind share one folder.
            Dim w_backUpFilePath_New As String = System.IO.Path.Combine(w_backUpDirectoryName_New, System.IO.Path.GetFileName(filePath))

            'ディレクトリがない場合追加
            System.IO.Directory.CreateDirectory(w_backUpDirectoryName_New)


            ' When rdo008 is ticked the source is moved away from its original path; otherwise it
            ' is copied. File.Copy without overwrite throws if a file with the same name is
            ' already in that folder.
            If rdo008RALMEVO010F010.Checked Then
                '元のファイルを消してフォルダに入れる
                System.IO.File.Move(filePath, w_backUpFilePath_New)
            Else
                'ファイルをコピーフォルダに入れるだけ
                System.IO.File.Copy(filePath, w_backUpFilePath_New)
            End If

            '過去バックアッフォルダ削除
            '保持する世代数を超えている場合は古いものから削除
            '保持する世代数(環境マスタより取得)
            Dim w_SaveFileCostCnt As Integer
            ' If the environment value is missing or not a number, TryParse leaves the count at 0.
            Integer.TryParse(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00194), w_SaveFileCostCnt)

            ' Only folders that start with this kind's prefix are counted, so normal and cost
            ' generations are pruned separately. With an empty prefix, every folder under the root
            ' matches.
            Dim w_FullPath As String() = System.IO.Directory.GetDirectories(w_backUpDirectoryName, w_backUpName & "*")
            ' A count of 0 or less (missing or not a number) keeps every folder.
            If w_SaveFileCostCnt > 0 AndAlso w_FullPath.Length > w_SaveFileCostCnt Then
                ' Ascending order puts the oldest folder first, and the loop deletes the first
                ' Length minus count entries. For example, 7 folders with a count of 5 runs i from
                ' 0 to 1 and removes the two oldest. The folder just created has the newest
                ' timestamp, so it survives whenever the count is at least 1.
                Array.Sort(w_FullPath)
                For i As Integer = 0 To w_FullPath.Length - w_SaveFileCostCnt - 1
                    ' The recursive delete also removes every file inside the old folder.
                    System.IO.Directory.Delete(w_FullPath(i), True)
                Next
            End If

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' キャンセルして終了する(画面の中止は変える可能性ありです)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CancelProc()

        ' Marks this form and its owner as cancelled, then closes through EndProc.
        log(clsSysMst.logLevel.DBG, System.Reflection.MethodInfo.GetCurrentMethod().Name, "画面開設中止 Start")

        Try
            cancelFlg = True
            If Owner IsNot Nothing Then
                ' The owner is flagged as well, so the form that opened this one can see that the
                ' user cancelled. DirectCast throws if Owner is not a frmBase.
                DirectCast(Owner, frmBase).setCancelFlg(True)
            End If

        Catch ex As Exception
            Throw
        Finally
            ' EndProc runs in Finally, so the form ends even when setting the owner's flag throws.
            ' The exception still reaches the caller afterwards.
            EndProc()
        End Try
    End Sub
End Class
