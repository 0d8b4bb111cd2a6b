' Shared helpers for the application's forms. They build file and folder paths under the parent of
' the startup folder and show open, save and folder dialogs that either return the choice or write
' it into a control. They also escape values for DataTable filter expressions, convert values for
' database fields, zip a file through an external DLL, and provide small grid, combo, date, array
' and folder-copy utilities. The methods are independent and keep no state between calls: most
' write a START entry through logEx and rethrow any exception to the caller. The two open-dialog
' entry points share setFileDialogSub, and getDtItmLike and getDtValue both build on
' getDtItmValue.
Imports System.Windows.Forms
Imports BRIVIVEL.clsCom
Imports System.IO
Imports System.Text.RegularExpressions
Imports TELREMEX
Imports TELREMEX.clsSysMst

''' <summary>
''' Declares only constants, no fields, so each method depends only on its arguments, the startup
''' path and the file system.
''' </summary>
Public Class clsCom

    '------------------------------------------------------------------------------------------------------------------
    '　クラス読み込み時に必要な定数・変数
    '------------------------------------------------------------------------------------------------------------------
#Region "クラス読み込み時に必要な定数・変数"

#Region "定数"

    ''' <summary>フォルダ選択</summary>
    Private Const CST_MSG_FOLDERSEL As String = "フォルダを選択してください"

    ''' <summary>EXCELパス指定時のフォルダ名称</summary>
    Private Const CST_EXCEL_FOLDER As String = "Excel"
    ''' <summary>連携パス指定時のフォルダ名称</summary>
    Private Const CST_RENKEI_FOLDER As String = "Renkei"
    ''' <summary>MDBパス指定時のフォルダ名称</summary>
    Private Const CST_MDB_FOLDER As String = "mdb"
    ''' <summary>統計CSVパス指定時のフォルダ名称</summary>
    Private Const CST_TOKECSV_FOLDER As String = "Tokecsv"
    ''' <summary>ZIP DLL名称</summary>
    Private Const CST_ZIP_DLL As String = "ZIP32J.DLL"

#End Region

#End Region

    '------------------------------------------------------------------------------------------------------------------
    '　共通メソッド定義
    '------------------------------------------------------------------------------------------------------------------
#Region "共通 処理"

    ' ZIP DLL定義
    Public Declare Ansi Function Zip Lib "Zip32j" (ByVal hWnd As Integer, ByVal szCmdLine As String, ByVal szOutPut As String, ByVal dwsize As Integer) As Integer

    ' 書式定数
    Public Enum Enum_FileDialogType
        ''' <summary>
        ''' eExcel, eCSV, eExcelBookOrTemplate, eXml and eTXT take the default values 0 to 4; eALL
        ''' is fixed at 9. Each value picks the filter text a dialog shows.
        ''' </summary>
        eExcel
        eCSV
        eExcelBookOrTemplate
        eXml
        eTXT
        ''' <summary>
        ''' Only setFileDialogSub has a case for eALL, where it adds an all-files filter;
        ''' getFilePath and setSaveFileDialog leave Filter unset for it.
        ''' </summary>
        eALL = 9
    End Enum

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     先頭のセルにフォーカスを設定する</summary>
    ''' <param name="_dgv">データグリッド</param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Overloads Sub setFirstCellSelect(ByVal _dgv As DataGridView, Optional ByVal drTarget As DataGridViewRow = Nothing, Optional ByVal iTarget As Integer = -1)

        ' Row targeting is worked out after the column: drTarget or iTarget choose the row, and
        ' the column is always the leftmost visible one.
        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setFirstCellSelect", "共通", "共通メソッド", "先頭のセルにフォーカスを設定する START")

        Try

            ' Finds the visible column the user sees leftmost, which is the one with the lowest
            ' DisplayIndex, not the first in the Columns collection. Example: A (DisplayIndex 2),
            ' B hidden (0) and C (1) give C.
            With _dgv
                Dim colnm As String = Nothing
                Dim beftmp As Integer = -1
                For i As Integer = 0 To .Columns.Count - 1
                    If .Columns(i).Visible Then
                        ' A beftmp of -1 means no candidate yet. After that, a later visible
                        ' column replaces the candidate only when its DisplayIndex is strictly
                        ' lower.
                        If beftmp = -1 OrElse beftmp > .Columns(i).DisplayIndex Then
                            colnm = .Columns(i).Name
                            beftmp = .Columns(i).DisplayIndex
                        End If
                    End If
                Next i

                ' 行が指定されていた場合は、指定された行へカーソル移動
                Select Case True
                    ' Precedence: a row object wins over iTarget, and iTarget wins over the first
                    ' row. iTarget must be a valid row index because it indexes Rows directly.
                    Case drTarget IsNot Nothing
                        .CurrentCell = drTarget.Cells(colnm)
                    Case iTarget <> -1
                        .CurrentCell = .Rows(iTarget).Cells(colnm)
                    Case Else
                        ' The fallback needs at least one row; setFirstRowAndCellSelect checks
                        ' RowCount before it calls here.
                        .CurrentCell = .Rows(0).Cells(colnm)
                End Select
            End With

        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace, so the calling form sees
            ' where the error really came from.
            Throw

        End Try

    End Sub

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     先頭行を選択し、先頭のセルにフォーカスを設定する</summary>
    ''' <param name="_dgv">データグリッド</param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Overloads Sub setFirstRowAndCellSelect(ByVal _dgv As DataGridView, Optional ByVal drTarget As DataGridViewRow = Nothing, Optional ByVal iTarget As Integer = -1)

        ' Wraps setFirstCellSelect: it adds the empty-grid check, grid focus and selection of the
        ' first row.
        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setFirstRowAndCellSelect", "共通", "共通メソッド", "先頭行の選択と先頭セルのフォーカスを設定する START")

        Try

            With _dgv
                ' 行がないときは、処理を行わない
                If .RowCount < 1 Then
                    Exit Sub
                End If

                ' Focuses the grid first, so the selection and current cell set below belong to
                ' the active control.
                .Select()
                ' Row 0 is selected whatever drTarget or iTarget say; those arguments only decide
                ' which row gets the current cell in the next call.
                .Rows(0).Selected = True

                ' Hands the column and row choice to setFirstCellSelect, so both methods follow
                ' one rule for the leftmost visible column.
                setFirstCellSelect(_dgv, drTarget, iTarget)

            End With

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     EXCELひな形ファイルのフルパスを返す</summary>
    ''' <param name="pFileName">ファイル名称</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Overloads Function setExcelTemplatePath(ByVal pFileName As String) As String

        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setExcelTemplatePath", "共通", "共通メソッド", "EXCELひな形ファイルパス設定 START")

        ' pFileName is a bare file name. It is joined to one of two folders, and the result is not
        ' checked for existence a second time.
        Dim strFullName As String = pFileName

        Try
            ' Customizeフォルダにあればそのファイルを、なければTemplateフォルダのファイルを使用する

            strFullName = My.Computer.FileSystem.CombinePath(getCustomizeTemplatePath(), pFileName)
            ' The empty Then branch keeps the customised path, and only a missing file falls back.
            ' Example: if "a.xls" is absent from the customise folder, the template-folder path is
            ' returned even if that file does not exist either.
            If IO.File.Exists(strFullName) Then
            Else
                strFullName = My.Computer.FileSystem.CombinePath(getTemplatePath(), pFileName)
            End If

            Return strFullName

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     EXCEL出力ファイルのフルパスを返す</summary>
    ''' <param name="pFileName">ファイル名称</param>
    ''' <returns>String フルパス</returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Overloads Function setExcelPutPath(ByVal pFileName As String) As String

        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setExcelPutPath", "共通", "共通メソッド", "EXCEL出力ファイルパス設定 START")

        Dim strFullName As String = pFileName

        ' Application.StartupPath is the executable's folder, so GetDirectoryName gives its
        ' parent, and the Excel folder sits beside the program folder. Example: a startup folder
        ' of C:\App\bin gives C:\App\Excel\<pFileName>.
        Try
            ' ThisExeAssemblyなフォルダを取得

            strFullName = My.Computer.FileSystem.CombinePath(IO.Path.GetDirectoryName(Application.StartupPath), CST_EXCEL_FOLDER)

            ' Only joins the strings; it neither creates the Excel folder nor checks the file.
            strFullName = My.Computer.FileSystem.CombinePath(strFullName, pFileName)

            Return strFullName

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' EXCEL出力フォルダのフルパスを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getExcelFolder() As String
        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setExcelPutPath", "共通", "共通メソッド", "EXCEL出力ファイルパスのみ取得 START")

        Dim FullFolderName As String = Nothing

        Try

            '' ThisExeAssemblyなフォルダを取得

            FullFolderName = My.Computer.FileSystem.CombinePath(IO.Path.GetDirectoryName(Application.StartupPath), CST_EXCEL_FOLDER)

            ' Gives the same folder as setExcelPutPath without the file name, and the folder is
            ' not created.
            Return FullFolderName

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 統計CSV出力フォルダのフルパスを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getTokeCsvFolder() As String
        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "getTokeCsvFolder", "共通", "共通メソッド", "統計CSV出力ファイルパスのみ取得 START")

        Dim FullFolderName As String = Nothing

        Try

            '' ThisExeAssemblyなフォルダを取得

            FullFolderName = My.Computer.FileSystem.CombinePath(IO.Path.GetDirectoryName(Application.StartupPath), CST_TOKECSV_FOLDER)

            ' Same parent-of-startup rule with the Tokecsv folder: C:\App\bin gives
            ' C:\App\Tokecsv.
            Return FullFolderName

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     連携取込ファイルのフルパスを返す</summary>
    ''' <param name="pFileName">ファイル名称</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Overloads Function setRenkeiPath(ByVal pFileName As String) As String
        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setRenkeiPath", "共通", "共通メソッド", "連携取込ファイルパス設定 START")

        Dim strFullName As String = pFileName

        Try
            ' ThisExeAssemblyなフォルダを取得

            strFullName = My.Computer.FileSystem.CombinePath(IO.Path.GetDirectoryName(Application.StartupPath), CST_RENKEI_FOLDER)

            ' Uses the Renkei folder beside the program folder, for example
            ' C:\App\Renkei\<pFileName>; existence is not checked.
            strFullName = My.Computer.FileSystem.CombinePath(strFullName, pFileName)

            Return strFullName

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     フォルダ指定ダイアログを表示してフォルダ名を取得する</summary>
    ''' <param name="pDefaultFolderNm">フォルダ名称(フル)</param>
    ''' <returns>選択されたフォルダのフルパス</returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Overloads Function getFolderPath(ByVal pDefaultFolderNm As String) As String

        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "getFolderPath", "共通", "共通メソッド", "フォルダ指定ダイアログを表示してフォルダ名を取得 START")

        ' Stays Nothing unless the user confirms with OK, so callers must read Nothing as "no
        ' folder chosen".
        Dim returnFolder As String = Nothing

        Try

            ' フォルダダイアログを作成
            Using objFoldDialog As New FolderBrowserDialog

                With objFoldDialog
                    .Description = CST_MSG_FOLDERSEL     ' フォルダダイアログの説明文
                    .ShowNewFolderButton = False         ' [新しいフォルダー作成]を無効にする
                    .SelectedPath = pDefaultFolderNm     ' 初期表示フォルダを設定
                End With

                ' ダイアログを表示
                Dim iRet As Object = objFoldDialog.ShowDialog()

                ' OKボタンがクリックされたとき、選択されたフォルダの取得
                If iRet = DialogResult.OK Then
                    returnFolder = objFoldDialog.SelectedPath
                End If

            End Using

            ' The dialog is already disposed here, and only the copied SelectedPath string leaves
            ' the method.
            Return returnFolder

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     ファイル指定ダイアログを表示してファイルのフル名称を取得する</summary>
    ''' <param name="pDefaultFullPath">初期ファイルのフルパス</param>
    ''' <param name="pDialogType">ファイルタイプ（excel, csv, xml ,txt）</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Function getFilePath(ByVal pDefaultFullPath As String, ByVal pDialogType As Enum_FileDialogType) As String

        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setFileDialog", "共通", "共通メソッド", "ファイルダイアログ設定 START")

        ' Stays Nothing when the user cancels the first dialog.
        Dim returnFile As String = Nothing

        Try
            Using fDialog As New OpenFileDialog

                With fDialog
                    ' 一つのファイルのみ
                    .Multiselect = False

                    ' 初期ファイルがある場合は設定
                    If FileIO.FileSystem.FileExists(pDefaultFullPath) Then
                        ' If the default file exists, the dialog opens in its folder with the name
                        ' already filled in.
                        .InitialDirectory = Path.GetDirectoryName(pDefaultFullPath)
                        .FileName = Path.GetFileName(pDefaultFullPath)
                    Else
                        ' Exeファイルのフォルダを設定

                        .InitialDirectory = Path.GetDirectoryName(Application.StartupPath)
                        ' If the file is missing, only its name is kept and the dialog opens in
                        ' the parent of the startup folder; an empty or Nothing pDefaultFullPath
                        ' gives an empty name.
                        .FileName = Path.GetFileName(pDefaultFullPath)
                    End If

                    ' 引数で指定されたものを定義
                    Select Case pDialogType
                        ' A single filter is set per call. eALL has no case here, so it leaves
                        ' Filter empty and every file is listed.
                        Case Enum_FileDialogType.eExcel
                            .Filter = "Excel Worksheets|*.xls"
                        Case Enum_FileDialogType.eCSV
                            .Filter = "CSVファイル |*.csv"
                        Case Enum_FileDialogType.eExcelBookOrTemplate
                            .Filter = "Excel ブックまたはテンプレート|*.xls;*.xlt;*.xlsx;*.xlsm;*.xlsb;*.xltx;*.xltm"
                        Case Enum_FileDialogType.eXml
                            .Filter = "XMLファイル |*.XML"
                        Case Enum_FileDialogType.eTXT
                            .Filter = "TXTファイル |*.txt"
                    End Select


                    ' ファイルが選択されるまで繰り返す
                    Do
                        ' The loop reopens the dialog until the user cancels or picks a path of at
                        ' most 200 characters.
                        If .ShowDialog = DialogResult.OK Then
                            ' ファイルが選択された時
                            returnFile = .FileName
                        Else
                            ' その他ボタンの時
                            Exit Do
                        End If

                        ' The limit applies to the length of the full path including folders, so
                        ' exactly 200 characters is accepted and 201 shows error E0003 and asks
                        ' again.
                        If returnFile.Length > 200 Then
                            ' ファイルパスが200文字を超えている場合はエラーメッセージを表示
                            showMsgEx("E0003", "ファイルパスが200文字を超えている", "選択", Nothing)
                        Else
                            ' それ以外は抜ける
                            Exit Do
                        End If
                    Loop

                End With

            End Using

        Catch ex As Exception
            Throw

        End Try

        ' The return comes after the Using block, so the dialog is disposed before the value goes
        ' back.
        Return returnFile

    End Function

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     ReportフォルダのファイルフルPATHを返す</summary>
    ''' <param name="pFileName">ファイル名称</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Overloads Function setReportPath(ByVal pFileName As String) As String

        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setReportPath", "共通", "共通メソッド", "Reportファイルパス設定 START")

        Dim strFullName As String = pFileName

        Try
            ' ThisExeAssemblyなフォルダを取得
            strFullName = My.Computer.FileSystem.CombinePath(IO.Path.GetDirectoryName(Application.StartupPath), CST_MDB_FOLDER)
            ' Report files are taken from the mdb folder beside the program folder, for example
            ' C:\App\mdb\<pFileName>.
            strFullName = My.Computer.FileSystem.CombinePath(strFullName, pFileName)

            Return strFullName

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     DataTableから対象のINDEXを返す</summary>
    ''' <param name="dt">データテーブル</param>
    ''' <param name="strItemName">項目名称</param>
    ''' <param name="strItemValue">項目値</param>
    ''' <returns>String インデックス</returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Function getIndexFromDataTable(ByVal dt As DataTable, ByVal strItemName As String, ByVal strItemValue As String) As String

        ' The Integer -1 is converted to the string "-1". That text is the result for a Nothing
        ' table, an empty table or no match; a match gives the row index as text, for example "3".
        Dim retIndex As String = -1

        Try
            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        ' Compares the ToString of each cell with strItemValue. DBNull turns into
                        ' an empty string, so an empty strItemValue matches null cells, and an
                        ' unknown column name throws.
                        If dt.Rows(i).Item(strItemName).ToString = strItemValue Then
                            retIndex = CStr(i)
                            ' Stops at the first match, so when values repeat the lowest row index
                            ' is returned.
                            Exit For
                        End If
                    Next
                Else
                    retIndex = -1
                End If
            Else
                retIndex = -1
            End If

            Return retIndex

        Catch ex As Exception
            Throw

        End Try

    End Function

    '''-----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     DataTable用項目値設定処理（日付で使用されているシングルクォートを置換する）</summary>
    ''' <param name="pData">対象項目値</param>
    ''' <returns>String 置換された項目値</returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Function getDtItmValue(ByVal pData As String) As String

        Try
            ' Doubles every single quote so the value can sit inside a quoted literal in a
            ' DataTable filter expression; for example O'Neil becomes O''Neil. Nothing and the
            ' empty string come back unchanged.
            If String.IsNullOrEmpty(pData) Then
                Return pData
            Else
                Return pData.Replace("'", "''")
            End If

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     DataTable用項目値設定処理（Like区で使用されているシングルクォートをエスケープする）</summary>
    ''' <param name="pData">対象項目値</param>
    ''' <returns>String 置換された項目値</returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Function getDtItmLike(ByVal pData As String) As String

        Try
            If String.IsNullOrEmpty(pData) Then
                Return pData
            Else
                ' After the quotes are doubled, each [, ], * or % is wrapped in brackets so that a
                ' LIKE pattern treats it literally. Example: 50%' becomes 50%'' and then 50[%]'';
                ' a lone [ becomes [[].
                Return Regex.Replace(getDtItmValue(pData), "([\[\]*%])", "[$1]")
            End If

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' 禁止文字を全角に変換したものを返す。
    ''' </summary>
    ''' <param name="pFile">対象ファイル名</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' ----------------------------------------------------------------------------
    Public Function getFileName(ByVal pFile As String) As String

        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "getFileName", "共通", "共通メソッド", "禁止文字を考慮したファイル名を返す START")

        Dim arrInvalidChars As Char()

        ' Expects a bare file name: any slash or backslash in pFile is converted as well, so a
        ' full path would be flattened into one name.
        Dim retName As String = ""

        Try

            ' システムより使用できない文字を取得
            arrInvalidChars = Path.GetInvalidFileNameChars()

            ' ファイル名に起動フォルダパスは不要
            retName = pFile

            ' 禁止文字を変換する
            For Each chWork As Char In arrInvalidChars
                ' Each character the platform reports as invalid is replaced everywhere in the
                ' name. The Select sends these characters to one of three replacement rules.
                Select Case chWork
                    ' These printable characters become their full-width forms through StrConv, so
                    ' "a:b" becomes "a：b" and the name stays readable.
                    Case "/", ":", "*", "?", """", ">", "<", "|"
                        ' 全角へ
                        retName = retName.Replace(chWork, StrConv(chWork, VbStrConv.Wide))

                    ' A backslash becomes the full-width yen sign instead of a full-width
                    ' backslash.
                    Case "\"
                        ' ￥へ
                        retName = retName.Replace(chWork, "￥")

                    ' Every other invalid character, such as a control character, becomes an
                    ' underscore.
                    Case Else
                        ' 「_」へ
                        retName = retName.Replace(chWork, "_")

                End Select
            Next chWork

            Return retName

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' ファイル保存ダイアログ設定処理
    ''' </summary>
    ''' <param name="pDefaultFile">初期ファイル</param>
    ''' <param name="pDefaultPath">初期パス</param>
    ''' <param name="pDialogType">ファイルタイプ（excel ,csv ,xml, txt）</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' ----------------------------------------------------------------------------
    Public Function setSaveFileDialog(ByVal pDefaultFile As String, ByVal pDefaultPath As String, ByVal pDialogType As Enum_FileDialogType) As String
        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setSaveFileDialog", "共通", "共通メソッド", "保存ダイアログ設定 START")

        Dim returnStr As String = Nothing

        Try
            Using fDialog As New SaveFileDialog
                With fDialog

                    ' 初期ファイル
                    .FileName = pDefaultFile

                    ' 初期パス
                    If FileIO.FileSystem.DirectoryExists(pDefaultPath) Then
                        ' An existing folder is used as given. A missing, empty or Nothing
                        ' pDefaultPath falls back to the parent of the startup folder.
                        .InitialDirectory = pDefaultPath
                    Else
                        ' Exeファイルのフォルダを設定
                        .InitialDirectory = Path.GetDirectoryName(Application.StartupPath)
                    End If

                    ' 引数で指定されたデータタイプを定義
                    Select Case pDialogType
                        ' Only four types get a filter here; eExcelBookOrTemplate and eALL leave
                        ' Filter empty.
                        Case Enum_FileDialogType.eExcel
                            .Filter = "Excel Worksheets|*.xls"
                        Case Enum_FileDialogType.eCSV
                            .Filter = "CSVファイル |*.csv"
                        Case Enum_FileDialogType.eXml
                            .Filter = "XMLファイル |*.XML"
                        Case Enum_FileDialogType.eTXT
                            .Filter = "TXTファイル |*.txt"
                    End Select

                    ' その他指定
                    .Title = "保存先・ファイル名を指定してください"
                    .RestoreDirectory = True    ' 復元
                    .OverwritePrompt = False    ' 上書き時は警告メッセージを表示しない
                    .CheckPathExists = True     ' フォルダ名が存在する時にチェックする

                    ' 保存ダイアログ表示
                    If .ShowDialog = DialogResult.OK Then
                        ' OKクリック時
                        Return .FileName
                    End If

                    ' A cancelled dialog returns Nothing. OverwritePrompt is off, so the caller
                    ' alone decides what to do when the chosen file already exists.
                    Return Nothing

                End With
            End Using

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     ファイル添付用ダイアログ設定処理</summary>
    ''' <param name="pFrm">対象フォーム（フォームのフォルダを初期値とする）</param>
    ''' <param name="pControl">対象コントロール</param>
    ''' <param name="pDialogType">ファイルタイプ（excel ,csv ,xml, txt）</param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Overloads Sub setFileDialog(ByVal pFrm As frmBase, ByVal pControl As Control, ByVal ParamArray pDialogType() As Enum_FileDialogType)
        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setFileDialog", "共通", "共通メソッド", "ファイルダイアログ設定 START")

        Try

            ' The dialog is created and disposed here. setFileDialogSub returns nothing: the
            ' chosen path ends up in pControl.Text.
            Using fDialog As New OpenFileDialog
                setFileDialogSub(fDialog, pFrm, pControl, pDialogType)
            End Using

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Behaves like setFileDialog, except that the user may type the name of a file that does not
    ''' exist yet.
    ''' </summary>
    Public Overloads Sub setFileDialogNotCheckFile(ByVal pFrm As frmBase, ByVal pControl As Control, ByVal ParamArray pDialogType() As Enum_FileDialogType)
        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setFileDialog", "共通", "共通メソッド", "ファイルダイアログ設定 START")

        Try

            Using fDialog As New OpenFileDialog
                ' This must be set before setFileDialogSub shows the dialog, because the sub never
                ' touches CheckFileExists and so keeps whatever the caller configured.
                fDialog.CheckFileExists = False
                setFileDialogSub(fDialog, pFrm, pControl, pDialogType)

            End Using

        Catch ex As Exception
            Throw

        End Try

    End Sub


    ''' <summary>
    ''' Shared body of both open-dialog entry points. It seeds the dialog from the control's current
    ''' text, builds one combined filter from all requested types, repeats the dialog until a usable
    ''' path is chosen, and writes that path to the control.
    ''' </summary>
    Private Sub setFileDialogSub(ByVal fDialog As OpenFileDialog, ByVal pFrm As frmBase, ByVal pControl As Control, ByVal ParamArray pDialogType() As Enum_FileDialogType)

        Dim returnFile As String = Nothing

        Try
            With fDialog
                ' 一つのファイルのみ
                .Multiselect = False

                ' 初期ファイルがある場合は設定
                If String.IsNullOrEmpty(pControl.Text) = True Then
                    ' Exeファイルのフォルダを設定
                    .InitialDirectory = Path.GetDirectoryName(Application.StartupPath)
                    ' Empty text gives an empty FileName, so the dialog opens in the parent of the
                    ' startup folder with no name filled in.
                    .FileName = Path.GetFileName(pControl.Text)
                Else
                    ' The folder from the text is reused when the file exists, or even when only
                    ' its folder exists. That way a new file name in an existing folder still
                    ' opens in that folder.
                    If FileIO.FileSystem.FileExists(pControl.Text) OrElse FileIO.FileSystem.DirectoryExists(Path.GetDirectoryName(pControl.Text)) Then
                        .InitialDirectory = Path.GetDirectoryName(pControl.Text)
                        .FileName = Path.GetFileName(pControl.Text)
                    Else
                        ' Exeファイルのフォルダを設定
                        .InitialDirectory = Path.GetDirectoryName(Application.StartupPath)
                        .FileName = Path.GetFileName(pControl.Text)
                    End If
                End If

                ' Each type adds "|label|pattern" and the leading bar is cut off afterwards.
                ' Example: eCSV then eALL give "CSVファイル |*.csv|すべてのファイル |*.*".
                Dim strTmp As String = Nothing
                For Each dType As Enum_FileDialogType In pDialogType

                    ' 引数で指定されたデータタイプを定義
                    Select Case dType
                        Case Enum_FileDialogType.eExcel
                            strTmp = strTmp & "|Excel Worksheets|*.xls"
                        Case Enum_FileDialogType.eCSV
                            strTmp = strTmp & "|CSVファイル |*.csv"
                        Case Enum_FileDialogType.eExcelBookOrTemplate
                            strTmp = strTmp & "|Excel ブックまたはテンプレート|*.xls;*.xlt;*.xlsx;*.xlsm;*.xlsb;*.xltx;*.xltm"
                        Case Enum_FileDialogType.eXml
                            strTmp = strTmp & "|XMLファイル |*.XML"
                        Case Enum_FileDialogType.eALL
                            strTmp = strTmp & "|すべてのファイル |*.*"

                    End Select
                Next

                ' With no recognised type, strTmp stays Nothing and Filter is left unset.
                If Not String.IsNullOrEmpty(strTmp) Then .Filter = strTmp.Substring(1)

                ' ファイルが選択されるまで繰り返す
                Do
                    ' The loop ends only on cancel or on a path of at most 200 characters.
                    ' Cancelling leaves pControl.Text as it was.
                    If .ShowDialog = DialogResult.OK Then
                        ' ファイルが選択された時
                        returnFile = .FileName
                    Else
                        ' その他ボタンの時
                        Exit Do
                    End If

                    If returnFile.Length > 200 Then
                        ' ファイルパスが200文字を超えている場合はエラーメッセージを表示
                        showMsgEx("E0003", "ファイルパスが200文字を超えている", "選択", Nothing)
                    Else
                        ' Only an accepted path is written to the control; a rejected long path
                        ' never reaches it.
                        pControl.Text = returnFile
                        Exit Do
                    End If
                Loop
                ' Under Mono without a window manager the closed dialog leaves the keys with no window
                pFrm.ActiveControl?.Focus()

            End With

        Catch ex As Exception
            Throw

        End Try

    End Sub

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' フォルダーダイアログ設定処理
    ''' </summary>
    ''' <param name="pControl">対象コントロール</param>
    ''' <remarks></remarks>
    ''' ----------------------------------------------------------------------------
    Public Sub setFolderDialog(ByVal pControl As Control)
        logEx(logLevel.NRM, "BRIVIVEL", Me.GetType.Name, "setFolderDialog", "共通", "共通メソッド", "フォルダーダイアログ設定 START")

        Try

            ' フォルダダイアログを作成
            Using objFoldDialog As New FolderBrowserDialog

                ' フォルダダイアログの説明文
                objFoldDialog.Description = CST_MSG_FOLDERSEL

                ' [新しいフォルダー作成]を無効にする
                objFoldDialog.ShowNewFolderButton = False

                ' 初期表示フォルダを設定
                If String.IsNullOrEmpty(pControl.Text) = False Then objFoldDialog.SelectedPath = pControl.Text

                ' ダイアログを表示
                Dim iRet As Object = objFoldDialog.ShowDialog()

                ' OKボタンがクリックされたとき、選択されたフォルダの取得
                If iRet = DialogResult.OK Then
                    ' On Cancel the control keeps its previous text. The folder given as the
                    ' starting path is not checked for existence.
                    pControl.Text = objFoldDialog.SelectedPath
                End If

                ' Focus goes back to the control whether or not a folder was picked.
                pControl.Focus()

            End Using

        Catch ex As Exception
            Throw

        End Try

    End Sub

#End Region

#Region "DB項目設定 処理"

    ''' -----------------------------------------------------------------------------------------------
    ''' <summary>
    '''     DB項目設定処理（数字）</summary>
    ''' <param name="pValue">対象値</param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------------------
    Public Function getDbInteger(ByVal pValue As Object) As Object

        Try
            ' 数字に変換できれば変換する
            If Not IsDBNull(pValue) AndAlso IsNumeric(pValue.ToString) Then
                ' When its text is numeric, the original object is returned unchanged rather than
                ' converted: "12" stays the string "12", and "abc" becomes DBNull. pValue must not
                ' be Nothing because its ToString is called.
                Return pValue
            Else
                Return DBNull.Value
            End If

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' DB項目設定処理（日付）
    ''' </summary>
    ''' <param name="pValue">対象日付</param>
    ''' <param name="pFormatStr">対象文字位置</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getDbDate(ByVal pValue As Object, ByVal pFormatStr As String) As Object

        Try
            ' The value is accepted only when it is not DBNull and IsDate recognises it; any other
            ' value gives DBNull.
            If Not IsDBNull(pValue) AndAlso Not pValue.Equals(Nothing) = True AndAlso IsDate(pValue) = True Then
                If String.IsNullOrEmpty(pFormatStr) Then
                    ' An empty or Nothing pFormatStr returns the date value unchanged.
                    Return pValue
                Else
                    Return pValue.ToString.Chars(pFormatStr)
                End If
            Else
                Return DBNull.Value
            End If

        Catch ex As Exception
            Throw

        End Try

    End Function

#End Region

    '------------------------------------------------------------------------------------------------------------------
    '　ZipファイルをDLLを使用して行う
    '------------------------------------------------------------------------------------------------------------------
#Region "Zip処理(DLLを使用)"
    ''' <summary>
    ''' Zips one file with the ZIP32J DLL, which must sit in the startup folder. It returns True on
    ''' success and False when the DLL file is missing or the call reports an error; any exception
    ''' is rethrown. ToFileName is changed only on success.
    ''' </summary>
    Public Function exeMakeZip(ByVal FromFileName As String _
                               , ByRef ToFileName As String) As Boolean

        Try
            '   ファイル存在チェック
            If File.Exists(My.Computer.FileSystem.CombinePath(Application.StartupPath, CST_ZIP_DLL)) Then
                ' The archive is written beside the source file and named after ToFileName's file
                ' part. From C:\d\a.csv with ToFileName "out" it becomes C:\d\out.zip; once
                ' zip has made it, ToFileName is overwritten with that full path.
                Dim ZipFileName = My.Computer.FileSystem.CombinePath(IO.Path.GetDirectoryName(FromFileName), IO.Path.GetFileName(ToFileName) & ".zip")
                Dim OriginalName = FromFileName
                Dim ptr As Long = CLng(IntPtr.Zero)

                Try
                    ' Builds a command line of the form -rq "zip" "source", using the recurse and
                    ' quiet switches; both paths are quoted so spaces in them survive.
                    Dim Switch = "-rq """ & ZipFileName & """ """ & OriginalName & """"

                    Dim Ret As Long

                    Dim Length As Long

                    Length = Len("512")

                    ' An hWnd of 0 means no owner window. The output argument is the string "0",
                    ' and the size argument is Len("512"), which is 3.
                    Ret = Zip(0, Switch, "0", CInt(Length))
                    ' Any nonzero return counts as failure. It is logged with its code, and
                    ' ToFileName keeps the caller's value.
                    If Ret <> 0 Then
                        logEx(logLevel.ERR, "BRIVIVEL", Me.GetType.Name, "exeMakeZip", "共通", "共通メソッド", "ZIP処理エラー（戻り値：" & Ret.ToString & "）")
                        Return False
                    End If
                    ToFileName = ZipFileName
                Catch ex As Exception
                    Throw
                Finally
                    ptr = Nothing
                End Try

                Return True
            End If

            ' Reached only when the DLL file is absent; the log message names the full path that
            ' was checked.
            logEx(logLevel.ERR, "BRIVIVEL", Me.GetType.Name, "exeMakeZip", "共通", "共通メソッド", "ZIP処理エラー（" & My.Computer.FileSystem.CombinePath(Application.StartupPath, CST_ZIP_DLL) & "がありません。） START")
            Return False

        Catch ex As Exception
            Throw

        End Try

    End Function


#End Region

    '------------------------------------------------------------------------------------------------------------------
    '　fromからtoへのデータを作成する
    '------------------------------------------------------------------------------------------------------------------
#Region "getFromToValue"
    ''' <summary>
    ''' Returns a two-element from/to pair. The ends are swapped when both are given and pFrom sorts
    ''' after pTo, so ("B","A") gives {"A","B"}. If either is Nothing or empty, the pair is returned
    ''' as given.
    ''' </summary>
    Public Function getFromToValue(ByVal pFrom As String, ByVal pTo As String) As String()
        Dim sTmp(1) As String
        sTmp(0) = Nothing
        sTmp(1) = Nothing

        Try
            sTmp(0) = pFrom
            sTmp(1) = pTo

            ' This is a string comparison, so numbers in text order by character: ("9","10") is
            ' swapped to {"10","9"} because "9" sorts after "10".
            If Not String.IsNullOrEmpty(pFrom) AndAlso Not String.IsNullOrEmpty(pTo) AndAlso pFrom > pTo Then
                sTmp(0) = pTo
                sTmp(1) = pFrom
            End If

        Catch ex As Exception
            Throw

        End Try

        Return sTmp

    End Function
#End Region

    '------------------------------------------------------------------------------------------------------------------
    '　Rowsからデータテーブルを作成する
    '------------------------------------------------------------------------------------------------------------------
#Region "getTableFromRows(DataTable格納)"
    Public Function getTableFromRows(ByVal dtFrom As DataTable, ByVal row() As DataRow) As DataTable
        If dtFrom Is Nothing Then
            Return Nothing
        End If
        ' Clone copies only the schema. ImportRow then copies each row's values and RowState into
        ' the new table and leaves the source rows in their own table. A Nothing dtFrom returns
        ' Nothing above.
        Dim rTo As DataTable = dtFrom.Clone
        Try
            For Each r As DataRow In row
                rTo.ImportRow(r)
            Next
        Catch ex As Exception
            Throw
        End Try
        Return rTo
    End Function
#End Region


    '------------------------------------------------------------------------------------------------------------------
    '　DataTableの値を取得する
    '------------------------------------------------------------------------------------------------------------------
#Region "getDataTableValue"
    ''' <summary>
    ''' Filters _dt with key='value' and returns the retKey column of the first matching row as
    ''' text. It returns Nothing when the table is Nothing or empty, or when no row matches.
    ''' </summary>
    Public Function getDtValue(ByVal _dt As DataTable, ByVal key As String, ByVal retKey As String, ByVal value As String) As String

        Try
            Dim getDtRow() As DataRow

            If Not _dt Is Nothing Then
                If _dt.Rows.Count > 0 Then
                    ' Only the value is escaped, through getDtItmValue; key goes in as written and
                    ' must be a valid filter column name. Example: key CD with value A'1 gives
                    ' CD='A''1'.
                    getDtRow = _dt.Select(key & "='" & getDtItmValue(value) & "'")

                    If Not getDtRow Is Nothing AndAlso getDtRow.Length > 0 Then
                        Return getDtRow(0).Item(retKey).ToString
                    End If

                End If
            End If

            Return Nothing
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

    '------------------------------------------------------------------------------------------------------------------
    '　日付より年月日を返す
    '------------------------------------------------------------------------------------------------------------------
#Region "setCalcNenGetuNiti"
    ''' <summary>
    ''' Splits the span between two dates into completed years, leftover months and a day count, all
    ''' written back through the ByRef arguments.
    ''' </summary>
    Public Sub setCalcNenGetuNiti(ByVal StrDt As Date, ByVal EndDt As Date, ByRef nen As Integer, ByRef tuki As Integer, ByRef niti As Integer)

        Try

            ' DateDiff counts calendar-year boundaries crossed, so one year is taken off when the
            ' end's month and day fall earlier. Zero-padded MM/dd text compares in calendar order.
            ' Example: 2020/05/10 to 2021/03/01 gives 1 - 1 = 0.
            nen = DateDiff(DateInterval.Year, StrDt, EndDt)
            If StrDt.ToString("MM/dd") > EndDt.ToString("MM/dd") Then
                nen = nen - 1
            End If

            ' Months follow the same rule on the day of the month: 01/31 to 02/01 crosses one
            ' month boundary, which drops to 0 because 31 > 01.
            tuki = DateDiff(DateInterval.Month, StrDt, EndDt)
            If StrDt.ToString("dd") > EndDt.ToString("dd") Then
                tuki = tuki - 1
            End If

            If tuki < 0 Then tuki = tuki + 1

            ' Keeps only the months beyond whole years. Mod keeps the sign, so 14 becomes 2 and
            ' -14 becomes -2.
            tuki = tuki Mod 12


            ' This is the full difference in days, not what remains after months; for example
            ' 2020/01/01 to 2021/01/01 gives 366.
            niti = DateDiff("d", StrDt, EndDt)

            ' Limited to the range -999 to 999, so a span of 1500 days returns 999.
            If niti > 999 Then
                niti = 999
            ElseIf niti < -999 Then
                niti = -999
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

    '------------------------------------------------------------------------------------------------------------------
    '　COMBOの値を設定する
    '------------------------------------------------------------------------------------------------------------------
#Region "setComboValue"
    Public Sub setComboValue(ByRef Combo As TELREMEX.BT_MultiComboBox, ByVal pValue As String)
        Try
            ' Nothing is turned into an empty string so that SelectedValue, FirstValue and Text
            ' all receive the same value.
            If pValue Is Nothing Then
                pValue = String.Empty
            End If

            Combo.SelectedValue = pValue
            Combo.FirstValue = pValue
            Combo.Text = pValue

            ' 値を設定するときに値が存在しない場合は空白を設定するため、SelectedIndexをクリア
            If String.IsNullOrEmpty(pValue) Then
                Combo.SelectedIndex = -1
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

    '------------------------------------------------------------------------------------------------------------------
    '　Manyでコードのみ管理されていて、文字を表示するコンボに値を設定する
    '------------------------------------------------------------------------------------------------------------------
#Region "setManyValueComboValue"
    ''' <summary>
    ''' When pmngsign and pmngno are both empty, the item is found by its exact display text.
    ''' Otherwise the combo is selected by their concatenated value; for example "A" and "01" select
    ''' the value "A01".
    ''' </summary>
    Public Sub setManyValueComboValue(ByRef Combo As TELREMEX.BT_MultiComboBox, ByVal ptxt As String, ByVal pmngsign As String, ByVal pmngno As String)
        Try
            If ptxt Is Nothing Then
                ptxt = ""
            End If

            Dim iComboIdx As Integer

            If String.IsNullOrEmpty(pmngsign) AndAlso String.IsNullOrEmpty(pmngno) Then
                ' 値を設定するときに値が存在しない場合は空白を設定するため、SelectedIndexをクリア
                iComboIdx = Combo.FindStringExact(ptxt)

                If iComboIdx < 0 Then
                    ' With no exact match, setComboValue clears the selection; the Text assignment
                    ' below then puts ptxt back.
                    setComboValue(Combo, Nothing)
                Else
                    Combo.SelectedIndex = iComboIdx

                End If
            Else
                Combo.SelectedValue = pmngsign & pmngno
            End If

            ' Runs in either branch, so the shown text is ptxt even when SelectedValue picked an
            ' item with different text.
            Combo.FirstValue = ptxt
            Combo.Text = ptxt


        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "ディレクトリコピー処理"

    ''' -----------------------------------------------------------------------
    ''' <summary>
    '''     ディレクトリコピー処理</summary>
    ''' <param name="sourceDirName"></param>
    ''' <param name="destDirName"></param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------
    Public Sub CopyDirectory(sourceDirName As String, destDirName As String)
        ' Copies a folder tree recursively. A missing destination is created with the source
        ' folder's attributes, and files with the same name are overwritten.
        Try
            If Not System.IO.Directory.Exists(destDirName) Then
                System.IO.Directory.CreateDirectory(destDirName)
                ' Attributes are copied only when the folder is newly created; a destination that
                ' already exists keeps its own.
                System.IO.File.SetAttributes(destDirName, System.IO.File.GetAttributes(sourceDirName))
            End If

            ' Adds a trailing separator when it is missing, so D:\out becomes D:\out\.
            If destDirName(destDirName.Length - 1) <> System.IO.Path.DirectorySeparatorChar Then
                destDirName = destDirName & System.IO.Path.DirectorySeparatorChar
            End If

            Dim files As String() = System.IO.Directory.GetFiles(sourceDirName)

            For Each file As String In files
                Dim dest = My.Computer.FileSystem.CombinePath(destDirName, System.IO.Path.GetFileName(file))
                ' Passing True overwrites any file of the same name already in the destination.
                System.IO.File.Copy(file, dest, True)

            Next file

            ' Subfolders are handled after the files, by recursion, each one mapped to the same
            ' name under the destination.
            Dim dirs As String() = System.IO.Directory.GetDirectories(sourceDirName)

            For Each dir As String In dirs
                CopyDirectory(dir, My.Computer.FileSystem.CombinePath(destDirName, System.IO.Path.GetFileName(dir)))
            Next dir

        Catch ex As Exception
            Throw

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' 文字カウントアップ
    ''' </summary>
    ''' <param name="pValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function calcCharCountUp(ByVal pValue As Char) As Char
        ' Returns the character whose code is one higher, using Asc and Chr: "A" gives "B", and
        ' "9" (57) gives ":" (58).
        Dim iVal As Integer

        Try
            iVal = Asc(pValue)
            iVal += 1

            Return Chr(iVal)

        Catch ex As Exception
            Throw

        End Try
    End Function

#Region "リンクコントロールリスト処理の並び変え"

    ''' <summary>
    ''' Reorders pControl.LinkControls in place. The entry whose control, found under the checkbox's
    ''' parent, is named pName moves to the front, and the other entries keep their order. Example:
    ''' {"a","b","c"}, where b's control is named pName, becomes {"b","a","c"}.
    ''' </summary>
    Public Sub setLinkCtlSort(ByVal pControl As BT_CheckBox, ByVal pName As String)
        Dim sTmp As String = String.Empty
        Dim i As Integer
        Dim sCol() As String = Nothing
        i = 0

        Try

            If pControl.LinkControls.GetLength(0) > 0 OrElse pName Is Nothing Then
                Dim iCnt As Integer = 0
                Dim bfind As Boolean = False

                For i = 0 To pControl.LinkControls.GetLength(0) - 1
                    If String.IsNullOrEmpty(pControl.LinkControls(i)) Then

                    Else
                        ' Find searches the parent's controls recursively for the stored name, and
                        ' only the first hit's Name is compared with pName.
                        Dim ppControl As Control() = pControl.Parent.Controls.Find(pControl.LinkControls(i), True)
                        If ppControl.Length > 0 AndAlso ppControl(0).Name = pName Then
                            sTmp = pControl.LinkControls(i)
                            bfind = True
                            Exit For
                        End If
                    End If
                Next i

                ' sCol has the same length as LinkControls, so the copy-back loop writes every
                ' slot.
                ReDim sCol(pControl.LinkControls.GetLength(0) - 1)

                If bfind Then
                    sCol(iCnt) = sTmp
                    iCnt += 1
                End If

                ' The remaining entries follow in their original order after the matched one.
                For i = 0 To pControl.LinkControls.GetLength(0) - 1
                    If Not pControl.LinkControls(i) = sTmp Then
                        sCol(iCnt) = pControl.LinkControls(i)
                        iCnt += 1
                    End If
                Next i

                ' Writes into the same array object, so anything holding a reference to
                ' LinkControls sees the new order.
                For i = 0 To pControl.LinkControls.GetLength(0) - 1
                    pControl.LinkControls(i) = sCol(i)
                Next i
            End If

        Catch ex As Exception
            Throw
        Finally
            sCol = Nothing
        End Try
    End Sub
#End Region

End Class
