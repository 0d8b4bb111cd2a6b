' Builds two SQL statements over the saved search result for the chosen search mode: a COUNT and a
' detail query. They feed the grid through the base form's getDataCnt and getGridData overrides.
' getDataCnt is the only method that assigns the two WHERE fragments, and getGridData formats its
' SQL with whatever they hold, so the count must run first for the same mode. The buttons check
' the grid's selection state and open child forms. When the narrowing form returns OK, rcvData
' runs matchData, which rewrites each row's SELECTED value by AND or OR against Schdt, then calls
' setSelectCnt.
Imports TELREMEX

''' <summary>
''' Surgery list screen. Each row is one LORRIRIA_OPE surgery of a patient episode found by the search in
''' MTT_SEARCH_RESULT. The SELECTED check box column drives the output, update and AND/OR narrowing
''' actions.
''' </summary>
Public Class MSR070F010
    Inherits MSR000F020

#Region " 定数定義 "

    ''' <summary>
    ''' 絞込画面(州括弧)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const CST_SHOW_MSR070F040_ID As String = "MSR070F040"

#End Region
#Region " インスタンス変数 "
    ''' <summary>
    ''' 検索処理モード(追加　置き換え)
    ''' </summary>
    ''' <remarks></remarks>
    Private pSearchType As ENUM_SEARCHTYPE = ENUM_SEARCHTYPE.ALL

    ''' <summary>
    ''' SQL Plus Where句
    ''' </summary>
    ''' <remarks></remarks>
    Private SqlPlus As String = Nothing
    ''' <summary>
    ''' SQL Plus Where句
    ''' </summary>
    ''' <remarks></remarks>
    Private SqlPlus2 As String = Nothing
    ''' <summary>
    ''' 検索方法列挙体
    ''' </summary>
    ''' <remarks></remarks>
    Enum Enum_Scarch_Mode As Byte
        ''' <summary>
        ''' S_AND narrows the selection. In matchData a checked row stays checked only when its key
        ''' is also found in Schdt, and unchecked rows are never touched, so the result is the rows
        ''' that are both checked and present in Schdt.
        ''' </summary>
        S_AND
        ''' <summary>
        ''' S_OR widens the selection. In matchData an unchecked row becomes checked when its key is
        ''' found in Schdt, and checked rows keep their check whether they match or not, so the
        ''' result is the rows that are checked or present in Schdt.
        ''' </summary>
        S_OR
    End Enum
    ''' <summary>
    ''' 検索方法 初期値設定
    ''' </summary>
    ''' <remarks></remarks>
    Private SchMode As Enum_Scarch_Mode = Enum_Scarch_Mode.S_AND
    ''' <summary>
    ''' 絞込画面保持用データテーブル
    ''' </summary>
    ''' <remarks></remarks>
    Friend Schdt As DataTable = Nothing
#End Region
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pSearchNo">検索番号</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pSearchNo As Integer, _
                   ByVal pSearchType As ENUM_SEARCHTYPE)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()                                               ' デザイナーサポート
        ' The AND and OR handlers later hand this same search number to MSR070F040, together with
        ' the mode they have just stored in SchMode.
        Me.pSearchNo = pSearchNo
        Me.pOwnerType = pOwnerType                                          ' オーナータイプ

        ' pSearchType picks the SQL branch in getDataCnt and getGridData. ALL, MAIN and WHERE each
        ' have a branch there; only MAIN filters on @FIXED_CD, which setDbParam registers for it.
        Me.pSearchType = pSearchType                                        ' 検索処理モード(追加　置き換え)
        ' dgvList must point at the designer grid before any handler or override uses it. The
        ' output and update forms are constructed with it, and matchData walks its rows to reach
        ' the bound DataRows. InitializeComponent has created the grid by this point, so the
        ' reference assigned here is the live control.
        Me.dgvList = dgv001MSR070F010                                       ' 出力処理で使用する一覧

    End Sub
    ''' <summary>
    ''' フォームクロージング処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MSR070F010_FormClosing(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                       Handles Me.FormClosing
        '------------
        '   LOG出力
        '------------
        log(clsSysMst.logLevel.NRM, "MSR070F010_FormClosing", "フォームクロージング START")
        Try

        Catch ex As Exception
            ' The exception is reported through ErrorProc and not rethrown, so it does not leave
            ' the FormClosing event.
            ErrorProc(ex, True)
        Finally
            ' The Finally resets the mode to ALL and clears both WHERE fragments whatever the Try
            ' does. A later getDataCnt run rebuilds the fragments anyway, because each of its
            ' three branches assigns both fields.
            pSearchType = ENUM_SEARCHTYPE.ALL
            SqlPlus = Nothing
            SqlPlus2 = Nothing
        End Try
    End Sub
#Region " ボタン 貼り付け暫定 "
    ''' <summary>
    ''' 出力ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn006MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn006MSR000F020.Click
        ' Declared outside the Try so the Finally can clear it. It stays Nothing when the
        ' selection check fails and no form is built.
        Dim frmOutput As MSR070F020
        log(clsSysMst.logLevel.NRM, "btn006MSR000F020_Click", "出力ボタンクリック START")
        Try
            ' The wait cursor is set before the selection check and the form switch. The Finally
            ' restores Default whether the check fails, the child form opens, or an exception is
            ' reported through ErrorProc.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            '選択済チェック
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) Then

                ' The output form gets a reference to the grid object itself, read when the button
                ' is pressed. It is only built when chkGridCnt(CHK_ON) returns True. Otherwise
                ' nothing opens and the screen stays as it is.
                frmOutput = New MSR070F020(dgvList)
                ' 出力へ
                nextForm(frmOutput)

            End If

        Catch ex As Exception
            ' Exceptions from the check, the constructor or nextForm go to ErrorProc and are not
            ' rethrown, so the click event itself ends normally and the Finally still runs.
            ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' Clearing frmOutput only drops this local reference. The form object handed to
            ' nextForm is not changed by it.
            frmOutput = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' 更新ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn007MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn007MSR000F020.Click
        Dim frmOutput As MSR070F030
        log(clsSysMst.logLevel.NRM, "btn007MSR000F020_Click", "更新ボタンクリック START")
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '選択済チェック
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) Then

                ' The update form receives the same grid reference as the output form. It is
                ' opened only after the same chkGridCnt(CHK_ON) check, so the output and update
                ' buttons share one gate.
                frmOutput = New MSR070F030(dgvList)
                ' 更新日時設定へ
                nextForm(frmOutput)

            End If

        Catch ex As Exception
            ' As in the output handler, a failure is reported here and not rethrown, and the
            ' Finally restores the cursor.
            ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            frmOutput = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' ＡＮＤボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn015MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn015MSR000F020.Click
        ' Declared outside the Try so the Finally can clear it. It stays Nothing when chkGridCnt
        ' returns False.
        Dim frmOutput As MSR070F040
        log(clsSysMst.logLevel.NRM, "btn015MSR000F020_Click", "ＡＮＤボタンクリック START")
        Try
            ' Same cursor and error pattern as the output and update buttons, but the target is
            ' the narrowing form rather than a form built from the grid.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '選択済チェック
            If chkGridCnt(ENUM_CHKSELECT.CHK_ON) Then

                ' SchMode is a field, not a local, because the narrowing form answers later
                ' through rcvData. matchData reads SchMode at that point to decide how Schdt is
                ' applied to the checked rows. Setting it before the constructor call also gives
                ' MSR070F040 the same mode value.
                SchMode = Enum_Scarch_Mode.S_AND

                ' Both narrowing buttons open the same form class with the search number; only the
                ' mode argument differs. rcvData handles the result whose key equals
                ' CST_SHOW_MSR070F040_ID and calls matchData only when that result is OK.
                frmOutput = New MSR070F040(pSearchNo, SchMode)
                ' 絞込へ
                nextForm(frmOutput)

            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The cursor goes back to Default even when the narrowing form was not opened or an
            ' error was reported.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            frmOutput = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' ＯＲボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn016MSR000F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn016MSR000F020.Click
        Dim frmOutput As MSR070F040
        log(clsSysMst.logLevel.NRM, "btn016MSR000F020_Click", "ＯＲボタンクリック START")
        Try
            ' Unlike the AND button, the OR button calls chkGridCnt with CHK_OFF. This matches
            ' matchData: in OR mode it only changes rows whose SELECTED is ChkOff, while in AND
            ' mode it only changes rows that are ChkOn.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '選択項目存在チェック
            If chkGridCnt(ENUM_CHKSELECT.CHK_OFF) Then

                ' S_OR is stored in the field before the form opens, for the same reason as S_AND:
                ' matchData reads SchMode only after the narrowing form has returned.
                SchMode = Enum_Scarch_Mode.S_OR

                frmOutput = New MSR070F040(pSearchNo, SchMode)
                ' 絞込へ
                nextForm(frmOutput)

            End If

        Catch ex As Exception
            ' Errors are reported through ErrorProc and not rethrown, so a failed OR click leaves
            ' SchMode as it was set above.
            ErrorProc(ex, True)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            frmOutput = Nothing
        End Try
    End Sub
#End Region
#Region " オーバーライド "
    ''' <summary>
    ''' 検索用ＤＢパラメータセット
    ''' </summary>
    ''' <param name="db">ＤＢオブジェクト</param>
    ''' <remarks>各機能に応じて、実装してください</remarks>
    Protected Sub setDbParam(ByRef db As TELREMEX.clsDB, ByVal type As ENUM_SEARCHTYPE)
        ' Both query methods call this only after setSearchDbParam, and only when pSearchType is
        ' MAIN.
        log(clsSysMst.logLevel.DBG, "setDbParam", "検索用ＤＢパラメータセット START")
        Try
            'オリジナルパラメータセット----------------------------------------------------------------
            With db
                Select Case type
                    ' MAIN registers @FIXED_CD as an NVarChar parameter and sets its value to 1.
                    ' The MAIN fragment that getDataCnt stores in SqlPlus tests
                    ' MTM_OPE_DIV.FIXED_CD against this name, so the parameter must be registered
                    ' before the query runs.
                    Case ENUM_SEARCHTYPE.MAIN
                        'パラメータセット(一覧データ取得時に利用される)
                        .setParamDa("@FIXED_CD", TELREMEX.clsDB.Enum_dbType.dbNVarChar)
                        'パラメータ値セット
                        .setValDa("@FIXED_CD", 1)
                    ' ALL and WHERE register nothing here. The ALL SQL contains no @FIXED_CD, and
                    ' both query methods skip this call for any mode but MAIN anyway.
                    Case Else
                        'ここには何も書かない
                End Select
            End With
            '------------------------------------------------------------------------------------------

        Catch ex As Exception
            ' The exception is rethrown unchanged. The calling query method's own Catch also
            ' rethrows, so it reaches that method's caller.
            Throw
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' データテーブルマッチング
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub matchData()
        ' The helper object is created fresh on each run and only serves getDtItmValue, which
        ' formats each key value before it goes into the filter text.
        Dim cls As BRIVIVEL.clsCom = Nothing
        Dim dr As DataRow = Nothing
        Dim row As DataGridViewRow = Nothing
        ' keyStr holds a DataTable.Select filter expression and is rebuilt for every grid row.
        Dim keyStr As String = Nothing

        log(clsSysMst.logLevel.DBG, "matchData", "データテーブルマッチング START")

        Try
            cls = New BRIVIVEL.clsCom
            ' When Schdt is Nothing the whole loop is skipped. An OK from the narrowing form then
            ' changes no SELECTED value, and rcvData still goes on to setSelectCnt.
            If Not Schdt Is Nothing Then
                ' 検索結果（MTT_SEARCH_RESULT）から検索された手術（LORRIRIA_OPE）の
                ' 医師（LORRIRIA_OPE_DOCTOR）を抽出し、その絞込データと一致するか否か
                For Each row In dgvList.Rows

                    ' The cast reaches the DataRow behind the grid row, so SELECTED is changed in
                    ' the bound table and the grid shows the new value through its binding. A row
                    ' whose DataBoundItem is not a DataRowView makes CType throw, and the
                    ' exception is rethrown to rcvData.
                    dr = CType(row.DataBoundItem, System.Data.DataRowView).Row

                    ' 主キーの作成
                    keyStr = Nothing
                    ' The key joins the four columns that identify one surgery row; SERIAL_NO in
                    ' the grid is i.OPE_SERIAL_NO, renamed by the grid query. PATIENT_NO is
                    ' written in quotes and the other three as bare literals. For example, if
                    ' getDtItmValue returns 0001, 2, 1 and 3, the filter reads PATIENT_NO = '0001'
                    ' AND HSP_HISTORY_NO = 2 AND CH_NO = 1 AND SERIAL_NO = 3. Schdt needs all four
                    ' columns or Select throws.
                    keyStr = keyStr & "PATIENT_NO = '" & cls.getDtItmValue(dr.Item("PATIENT_NO").ToString) & "'" & _
                             " AND HSP_HISTORY_NO = " & cls.getDtItmValue(dr.Item("HSP_HISTORY_NO").ToString) & _
                             " AND CH_NO = " & cls.getDtItmValue(dr.Item("CH_NO").ToString) & _
                             " AND SERIAL_NO = " & cls.getDtItmValue(dr.Item("SERIAL_NO").ToString) & _
                             ""

                    ' Example: rows A and B are checked, C is unchecked, and Schdt holds only B
                    ' and C. S_AND unchecks A and leaves B checked and C unchecked. S_OR checks C
                    ' and leaves A and B checked. Each row is decided on its own, so row order has
                    ' no effect on the result.
                    Select Case SchMode
                        Case Enum_Scarch_Mode.S_AND
                            ' SELECTED is compared with and set to CStr of the enum, which is the
                            ' enum's number as text. In both modes, a row holding any other value
                            ' than the two check values is left unchanged.
                            If dr("SELECTED") = CStr(ENUM_CHK.ChkOn) Then
                                ' Select returning no rows means the surgery is absent from the
                                ' narrowing data, so its check is removed.
                                If Schdt.Select(keyStr).Length = 0 Then
                                    dr("SELECTED") = CStr(ENUM_CHK.ChkOff)
                                End If
                            End If
                        Case Enum_Scarch_Mode.S_OR
                            If dr("SELECTED") = CStr(ENUM_CHK.ChkOff) Then
                                ' Any match is enough, even several duplicate rows for the same
                                ' key in Schdt, and the check is turned on.
                                If Schdt.Select(keyStr).Length <> 0 Then
                                    dr("SELECTED") = CStr(ENUM_CHK.ChkOn)
                                End If
                            End If
                        Case Else
                    End Select
                Next
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Only the locals are released; the SELECTED changes stay in the bound table.
            cls = Nothing
            dr = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 一覧ヘッダ項目の変更
    ''' </summary>
    ''' <remarks>各機能に応じて、実装してください</remarks>
    Protected Overrides Sub setListHeader()
        log(clsSysMst.logLevel.DBG, "setListHeader", "一覧ヘッダ項目の変更 START")
        ' The header text for column c20001MSR070F010 comes from environment setting ENV_00001
        ' through clsSysMst.ctlEnvData rather than from a literal. It is passed to the base
        ' overload with Nothing and False as the last two arguments, and no other column header is
        ' changed here.
        Try
            '------------------------------------------------------------------------------------------
            '   一覧設定を表示する場合
            '       → setListHeader(列名, ヘッダー名)
            '   一覧設定を表示する場合
            '       → setListHeader(列名, setEnvData(CENV.DATA_SET文字列), True)
            '------------------------------------------------------------------------------------------
            setListHeader(c20001MSR070F010.Name, clsSysMst.ctlEnvData.getEnv(TELREMEX.datEnv.Enum_ENV.ENV_00001), Nothing, False)

        Catch ex As Exception
            ' Errors go up unchanged to whatever called the override.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 一覧出力の際、保存することのない項目
    ''' </summary>
    ''' <returns>項目配列</returns>
    ''' <remarks>出力時に排除する項目名称配列を作成します</remarks>
    Public Overrides Function NonExecClm() As String()
        Dim non() As String
        Dim nonPar() As String
        Dim idx As Integer
        Try

            ' The base list is read here only to size the new array.
            nonPar = MyBase.NonExecClm
            ' ReDim takes an upper bound, so this allocates Length + 1 slots. With 3 base names,
            ' indices 0 to 2 hold them and 3 holds the kana column name. If the base returns
            ' Nothing, this fails on .Length.
            ReDim non(nonPar.Length)
            ' idx counts the names copied so far. When both base calls return the same number of
            ' names, idx ends equal to nonPar.Length, which is the extra slot ReDim added.
            idx = 0
            ' The loop reads MyBase.NonExecClm a second time rather than reusing nonPar, so the
            ' copied names are the result of this second call.
            For Each par As String In MyBase.NonExecClm
                non(idx) = par
                idx += 1
            Next

            non(idx) = c58001MSR070F010.Name

            ' The returned array holds the base names followed by this screen's own name. Per the
            ' remarks, output leaves all of these columns out.
            Return non

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 一覧データ件数取得処理
    ''' </summary>
    ''' <returns>処理結果：件数</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getDataCnt() As Integer
        '------------
        '   LOG出力
        '------------
        log(clsSysMst.logLevel.DBG, "getDataCnt", "一覧データ件数取得 START")
        ' sql is filled by one branch below. If pSearchType were none of ALL, MAIN or WHERE, it
        ' would stay Nothing, and String.Format would throw on the null format; the Catch rethrows
        ' that.
        Dim sql As String = Nothing
        Try
            'データテーブルの生成
            Using dt As New DataTable
                'マスタテーブル取得
                Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                    Select Case pSearchType
                        Case ENUM_SEARCHTYPE.ALL
                            ' Clearing both fragments makes {0} and {1} format to empty text,
                            ' because String.Format writes Nothing arguments as empty. Only the
                            ' user and search-number filter is left. getGridData reads these same
                            ' fields, so this reset also keeps an earlier MAIN or WHERE fragment
                            ' out of the grid query.
                            SqlPlus = Nothing
                            SqlPlus2 = Nothing

                            ' COUNT(*) counts search-result rows joined to LORRIRIA_OPE, one per
                            ' surgery of each matched episode. None of the patient, episode or
                            ' death tables that the grid query adds are joined here. The LEFT JOIN
                            ' to MTM_OPE_DIV keeps surgeries with no division row.
                            sql = "SELECT COUNT(*) AS CNT " & _
                                  "FROM MTT_SEARCH_RESULT AS s " & _
                                  "INNER JOIN LORRIRIA_OPE AS i " & _
                                  "   ON s.PATIENT_NO     = i.PATIENT_NO " & _
                                  "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " & _
                                  "  AND s.CH_NO          = i.CH_NO " & _
                                  " LEFT JOIN MTM_OPE_DIV " & _
                                  "   ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD " & _
                                  "WHERE s.USER_CD   = @USER_CD " & _
                                  "  AND s.SEARCH_NO = @SEARCH_NO {0}"
                        Case ENUM_SEARCHTYPE.MAIN
                            ' MTM_OPE_DIV is LEFT JOINed, but this condition sits in WHERE. A
                            ' surgery whose OPE_DIV has no MTM_OPE_DIV row gets NULL for FIXED_CD
                            ' and is not counted, so only surgeries whose division row has
                            ' FIXED_CD equal to the parameter remain.
                            SqlPlus = " AND MTM_OPE_DIV.FIXED_CD = @FIXED_CD"
                            SqlPlus2 = Nothing
                            ' The statement text is the same as the ALL branch. MAIN differs only
                            ' by the fragment above and by the @FIXED_CD parameter that setDbParam
                            ' adds after setSearchDbParam.
                            sql = "SELECT COUNT(*) AS CNT " & _
                                  "FROM MTT_SEARCH_RESULT AS s " & _
                                  "INNER JOIN LORRIRIA_OPE AS i " & _
                                  "   ON s.PATIENT_NO     = i.PATIENT_NO " & _
                                  "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " & _
                                  "  AND s.CH_NO          = i.CH_NO " & _
                                  " LEFT JOIN MTM_OPE_DIV " & _
                                  "   ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD " & _
                                  "WHERE s.USER_CD   = @USER_CD " & _
                                  "  AND s.SEARCH_NO = @SEARCH_NO {0}"
                        Case ENUM_SEARCHTYPE.WHERE

                            ' Both fragments are built from the narrowing conditions for this
                            ' search. The LORRIRIA_OPE fragment is written against alias i and the
                            ' LORRIRIA_OPE_DOCTOR fragment against alias i2, matching the aliases in
                            ' the SQL below.
                            SqlPlus = getSchWhere(db, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE, "LORRIRIA_OPE", "i", False)
                            ' The results are kept in fields because getGridData uses them without
                            ' calling getSchWhere again. The doctor fragment also decides which of
                            ' the two statement shapes both methods build.
                            SqlPlus2 = getSchWhere(db, clsMSRCOMMON.Enum_Tbl_CD.LORRIRIA_OPE_DOCTOR, "LORRIRIA_OPE_DOCTOR", "i2", False)
                            ' With no doctor fragment, the LORRIRIA_OPE_DOCTOR join is left out
                            ' entirely. Surgeries with no doctor rows then still count.
                            If SqlPlus2 Is Nothing Then

                                ' {1} does not appear in this statement, so the Nothing in
                                ' SqlPlus2 goes unused; {0} takes the LORRIRIA_OPE fragment.
                                sql = "SELECT COUNT(*) AS CNT " & _
                                      "FROM MTT_SEARCH_RESULT AS s " & _
                                      "INNER JOIN LORRIRIA_OPE AS i " & _
                                      "   ON s.PATIENT_NO     = i.PATIENT_NO " & _
                                      "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " & _
                                      "  AND s.CH_NO          = i.CH_NO " & _
                                      " LEFT JOIN MTM_OPE_DIV " & _
                                      "   ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD " & _
                                      "WHERE s.USER_CD   = @USER_CD " & _
                                      "  AND s.SEARCH_NO = @SEARCH_NO {0}"
                            Else

                                ' The derived table i3 applies the doctor fragment to
                                ' LORRIRIA_OPE_DOCTOR rows of the same search and groups them to
                                ' one row per surgery key. With the GROUP BY, a surgery with three
                                ' matching doctor rows joins once and counts once; without it, it
                                ' would count three times. The INNER JOIN drops any surgery with
                                ' no matching doctor row. The inner s is a separate scope, so
                                ' @USER_CD and @SEARCH_NO appear twice with the same values.
                                sql = "SELECT COUNT(*) AS CNT " & _
                                      "FROM MTT_SEARCH_RESULT AS s " & _
                                      "INNER JOIN LORRIRIA_OPE AS i " & _
                                      "   ON s.PATIENT_NO     = i.PATIENT_NO " & _
                                      "  AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO " & _
                                      "  AND s.CH_NO          = i.CH_NO " & _
                                      "INNER JOIN " & _
                                      "(SELECT  i2.PATIENT_NO ,i2.HSP_HISTORY_NO ,i2.CH_NO ,i2.OPE_SERIAL_NO " & _
                                      "FROM MTT_SEARCH_RESULT AS s " & _
                                      "INNER JOIN LORRIRIA_OPE_DOCTOR AS i2 " & _
                                      "   ON s.PATIENT_NO      = i2.PATIENT_NO " & _
                                      "  AND s.HSP_HISTORY_NO  = i2.HSP_HISTORY_NO " & _
                                      "  AND s.CH_NO           = i2.CH_NO " & _
                                      "WHERE s.USER_CD   = @USER_CD " & _
                                      "  AND s.SEARCH_NO = @SEARCH_NO {1} GROUP BY i2.PATIENT_NO,i2.HSP_HISTORY_NO,i2.CH_NO,i2.OPE_SERIAL_NO" & _
                                      ") AS i3 " & _
                                      " ON i.PATIENT_NO        = i3.PATIENT_NO" & _
                                      " AND i.HSP_HISTORY_NO    = i3.HSP_HISTORY_NO" & _
                                      " AND i.CH_NO             = i3.CH_NO" & _
                                      " AND i.OPE_SERIAL_NO     = i3.OPE_SERIAL_NO" & _
                                      " WHERE s.USER_CD   = @USER_CD" & _
                                      "   AND s.SEARCH_NO = @SEARCH_NO {0}"

                            End If

                    End Select

                    'ＳＱＬ設定
                    db.setSQLDa(String.Format(sql, SqlPlus, SqlPlus2), False)
                    'パラメータ設定
                    setSearchDbParam(db, False)

                    ' setSearchDbParam runs first with False, then @FIXED_CD is added only for
                    ' MAIN. The count SQL uses none of the @SELECTED, @CHK_ or @FLG_ names that
                    ' the grid SQL needs, and getGridData passes True instead.
                    If pSearchType = ENUM_SEARCHTYPE.MAIN Then
                        setDbParam(db, pSearchType)                 'オリジナルパラメータセット
                    End If

                    'ＳＱＬ実行
                    db.execQueryDa(dt)


                    'データが取得できた場合
                    If Not dt Is Nothing AndAlso _
                       dt.Rows.Count > 0 Then

                        ' COUNT(*) yields one row with column CNT. Its Object value is converted
                        ' to the Integer return type as it is returned.
                        Return dt.Rows(0)("CNT")

                    End If
                End Using
            End Using

            ' This is reached only when the query gives back no row at all, so the caller receives
            ' 0.
            Return 0

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' 一覧データ取得処理
    ''' </summary>
    ''' <returns>処理結果：一覧データ</returns>
    ''' <remarks></remarks>
    Protected Overrides Function getGridData() As DataTable
        '------------
        '   LOG出力
        '------------
        log(clsSysMst.logLevel.DBG, "getGridData", "一覧データ取得 START")
        ' The fragments that sql is formatted with are not computed in this method. They come from
        ' the fields set by getDataCnt.
        Dim sql As String = Nothing
        Try
            'データテーブルの生成
            Using dt As New DataTable
                'マスタテーブル取得
                Using db As New TELREMEX.clsDB(clsSysMst.ctlConfigData, False)
                    ' None of these branches assigns SqlPlus or SqlPlus2; String.Format below uses
                    ' the values getDataCnt left. getDataCnt must therefore have run for the same
                    ' pSearchType first, or the MAIN branch would format an empty {0} and the
                    ' WHERE branch would choose its shape from whatever SqlPlus2 last held.
                    Select Case pSearchType
                        ' In ALL, the {0} placeholder is empty when getDataCnt ran in ALL, so the
                        ' rows are all surgeries of the search result for the user and search
                        ' number.
                        Case ENUM_SEARCHTYPE.ALL

                            ' All four branches repeat this column list. A new column must be
                            ' added to every copy, and shown through a grid column with the same
                            ' DataPropertyName. CONVERT style 111 turns dates into yyyy/mm/dd
                            ' text, so they sort as text. SORT_SEQ uses the same key order as the
                            ' final ORDER BY, so it counts up with row position. NEW_AREA_RNM
                            ' takes the area of the patient's latest LORRIRIA_CH row (highest
                            ' HSP_HISTORY_NO, then CH_NO), not of the row's own episode, and is
                            ' NULL when there is none. LORRIRIA_HSP is joined on patient and history,
                            ' LORRIRIA_DEATH on patient only; more than one match in either would
                            ' repeat the surgery row. TIME_OUT_FLG_NM has only an ON branch, so
                            ' any other flag value yields NULL.
                            sql = "SELECT @SELECTED AS SELECTED," & _
                                  "s.PATIENT_NO," & _
                                  "s.HSP_HISTORY_NO," & _
                                  "s.CH_NO," & _
                                  "b.PATIENT_NM," & _
                                  "b.PATIENT_KNM," & _
                                  "XTM_GENDER.GENDER_NM," & _
                                  "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                                  "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                  "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                  "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                  "(SELECT AREA_RNM  " & _
                                  " FROM MTM_AREA " & _
                                  " WHERE AREA_CD = " & _
                                  "( " & _
                                  " SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " & _
                                  " WHERE PATIENT_NO = s.PATIENT_NO " & _
                                  " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC " & _
                                  ")) AS NEW_AREA_RNM," & _
                                  "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                                  "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                                  "d.DEATH_AGE," & _
                                  "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                                  "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                  "CASE d.AUTOPSY_CHK " & _
                                  "WHEN @CHK_CD_ON THEN @CHK_NM_ON " & _
                                  "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " & _
                                  "END AS AUTOPSY_CHK_NM," & _
                                  "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
                                  "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
                                  "c.BYOREKI_NO," & _
                                  "MTM_DEPT.DEPT_RNM," & _
                                  "c.DEPT_CD," & _
                                  "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
                                  "MTM_WARD.WARD_CD," & _
                                  "MTM_WARD.WARD_RNM," & _
                                  "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                                  "C_STAFF.STAFF_CD  AS C_STAFF_CD," & _
                                  "C_STAFF.STAFF_NM  AS C_STAFF_NM," & _
                                  "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," & _
                                  "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," & _
                                  "MTM_HSP_CNL.HSP_CNL_RNM," & _
                                  "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," & _
                                  "c.END_AGE," & _
                                  "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
                                  "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                  "c.HSP_DAYS," & _
                                  "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.OPE_SERIAL_NO) AS SORT_SEQ,i.OPE_SERIAL_NO AS SERIAL_NO," & _
                                  "MTM_OPE_DIV.OPE_DIV_RNM," & _
                                  "i.ICD9CM_CD," & _
                                  "i.SCORE_CD," & _
                                  "i.OPE_NM," & _
                                  "CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT," & _
                                  "i.OPE_TIME," & _
                                  "i.OPE_REQUIRED_TIME," & _
                                  "i.OPE_AGE," & _
                                  "MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," & _
                                  "CASE i.TIME_OUT_FLG " & _
                                  "WHEN @FLG_CD_ON THEN @FLG_NM_ON " & _
                                  "END AS TIME_OUT_FLG_NM," & _
                                  "MTM_ASA_PS_GRP.ASA_PS_GRP_RNM," & _
                                  "MTM_ANESTHESIA.ANESTHESIA_RNM," & _
                                  "MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2," & _
                                  "i.ANESTHESIA_TIME," & _
                                  "i.BLEEDING_VOLUME," & _
                                  "i.BLOOD_TRAN_VOLUME," & _
                                  "CASE i.AFTER_OPE_CMPC_CHK " & _
                                  "WHEN @CHK_CD_ON THEN @CHK_NM_ON " & _
                                  "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " & _
                                  "END AS AFTER_OPE_CMPC_CHK_NM," & _
                                  "i.PRE_OPE_DAYS," & _
                                  "i.AFTER_OPE_DAYS," & _
                                  "MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM," & _
                                  "MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2," & _
                                  "MTM_OPE_CNT.OPE_COUNT," & _
                                  "MTM_OPE_PART_CNT.OPE_PART," & _
                                  "i.REMARKS1," & _
                                  "i.REMARKS2," & _
                                  "i.SPT_DISEASE_ICD10_CD," & _
                                  "i.SPT_DISEASE_NM " & _
                                  "FROM MTT_SEARCH_RESULT AS s " & _
                                  "INNER JOIN LORRIRIA_OPE AS i " & _
                                  "                     ON s.PATIENT_NO         = i.PATIENT_NO " & _
                                  "                                            AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO " & _
                                  "                                            AND s.CH_NO              = i.CH_NO " & _
                                  "LEFT JOIN MTM_OPE_DIV " & _
                                  "                       ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD " & _
                                  "LEFT JOIN MTM_OPE_PLAN_EMERGENCY " & _
                                  "            ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " & _
                                  "LEFT JOIN MTM_ASA_PS_GRP" & vbTab & vbTab & vbTab & vbTab & vbTab & " ON i.ASA_PS_GRP_CD" & vbTab & vbTab & " = MTM_ASA_PS_GRP.ASA_PS_GRP_CD " & _
                                  "LEFT JOIN MTM_ANESTHESIA  " & vbTab & _
                                  "                 ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD " & _
                                  "LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2  " & _
                                  "ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD " & _
                                  "LEFT JOIN MTM_OPE_ASST_DIV  " & vbTab & _
                                  "             ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD " & _
                                  "LEFT JOIN MTM_OPE_ASST_DIV2  " & vbTab & _
                                  "             ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD " & _
                                  "LEFT JOIN MTM_OPE_CNT " & _
                                  "                       ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD " & _
                                  "LEFT JOIN MTM_OPE_PART_CNT " & _
                                  "                  ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD " & _
                                  "LEFT JOIN LORRIRIA_CH AS c " & _
                                  "             ON s.PATIENT_NO     = c.PATIENT_NO " & _
                                  "                                  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO " & _
                                  "                                  AND s.CH_NO          = c.CH_NO " & _
                                  "LEFT JOIN LORRIRIA_HSP AS H " & _
                                  "            ON s.PATIENT_NO     = h.PATIENT_NO " & _
                                  "                                  AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO " & _
                                  "LEFT JOIN QUAVOTEC_BASICINFO AS B " & _
                                  "      ON s.PATIENT_NO     = b.PATIENT_NO " & _
                                  "LEFT JOIN LORRIRIA_DEATH AS d " & _
                                  "          ON s.PATIENT_NO          = d.PATIENT_NO " & _
                                  "LEFT JOIN XTM_GENDER " & _
                                  "              ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                  "LEFT JOIN MTM_DEATH_LCT " & _
                                  "           ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                                  "LEFT JOIN MTM_DEATH_DIV " & _
                                  "           ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                                  "LEFT JOIN MTM_AFTER_OPE_DEATH_DIV " & _
                                  " ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                                  "LEFT JOIN MTM_DEPT " & _
                                  "                ON c.DEPT_CD             = MTM_DEPT.DEPT_CD " & _
                                  "LEFT JOIN MTM_WARD " & _
                                  "                ON c.WARD_CD             = MTM_WARD.WARD_CD " & _
                                  "LEFT JOIN XTM_STAFF AS C_STAFF " & _
                                  "    ON c.DOCTOR_CD           = C_STAFF.STAFF_CD " & _
                                  "LEFT JOIN MTM_HSP_CNL " & _
                                  "             ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD " & _
                                  "LEFT JOIN MTM_OUT_HSP_CNL " & _
                                  "         ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " & _
                                  "LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                                  "     ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                  "WHERE s.USER_CD   = @USER_CD " & _
                                  "  AND s.SEARCH_NO = @SEARCH_NO {0} ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO"
                        ' The text is identical to the ALL branch. The MAIN restriction comes only
                        ' from SqlPlus in {0} and from @FIXED_CD added after setSearchDbParam.
                        ' Because that filter tests MTM_OPE_DIV in WHERE, surgeries with no
                        ' division row drop out here just as they do in the count.
                        Case ENUM_SEARCHTYPE.MAIN
                            sql = "SELECT @SELECTED AS SELECTED," & _
                                  "s.PATIENT_NO," & _
                                  "s.HSP_HISTORY_NO," & _
                                  "s.CH_NO," & _
                                  "b.PATIENT_NM," & _
                                  "b.PATIENT_KNM," & _
                                  "XTM_GENDER.GENDER_NM," & _
                                  "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                                  "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                  "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                  "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                  "(SELECT AREA_RNM  " & _
                                  " FROM MTM_AREA " & _
                                  " WHERE AREA_CD = " & _
                                  "( " & _
                                  " SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " & _
                                  " WHERE PATIENT_NO = s.PATIENT_NO " & _
                                  " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC " & _
                                  ")) AS NEW_AREA_RNM," & _
                                  "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                                  "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                                  "d.DEATH_AGE," & _
                                  "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                                  "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                  "CASE d.AUTOPSY_CHK " & _
                                  "WHEN @CHK_CD_ON THEN @CHK_NM_ON " & _
                                  "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " & _
                                  "END AS AUTOPSY_CHK_NM," & _
                                  "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
                                  "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
                                  "c.BYOREKI_NO," & _
                                  "MTM_DEPT.DEPT_RNM," & _
                                  "c.DEPT_CD," & _
                                  "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
                                  "MTM_WARD.WARD_CD," & _
                                  "MTM_WARD.WARD_RNM," & _
                                  "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                                  "C_STAFF.STAFF_CD  AS C_STAFF_CD," & _
                                  "C_STAFF.STAFF_NM  AS C_STAFF_NM," & _
                                  "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," & _
                                  "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," & _
                                  "MTM_HSP_CNL.HSP_CNL_RNM," & _
                                  "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," & _
                                  "c.END_AGE," & _
                                  "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
                                  "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                  "c.HSP_DAYS," & _
                                  "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.OPE_SERIAL_NO) AS SORT_SEQ,i.OPE_SERIAL_NO AS SERIAL_NO," & _
                                  "MTM_OPE_DIV.OPE_DIV_RNM," & _
                                  "i.ICD9CM_CD," & _
                                  "i.SCORE_CD," & _
                                  "i.OPE_NM," & _
                                  "CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT," & _
                                  "i.OPE_TIME," & _
                                  "i.OPE_REQUIRED_TIME," & _
                                  "i.OPE_AGE," & _
                                  "MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," & _
                                  "CASE i.TIME_OUT_FLG " & _
                                  "WHEN @FLG_CD_ON THEN @FLG_NM_ON " & _
                                  "END AS TIME_OUT_FLG_NM," & _
                                  "MTM_ASA_PS_GRP.ASA_PS_GRP_RNM," & _
                                  "MTM_ANESTHESIA.ANESTHESIA_RNM," & _
                                  "MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2," & _
                                  "i.ANESTHESIA_TIME," & _
                                  "i.BLEEDING_VOLUME," & _
                                  "i.BLOOD_TRAN_VOLUME," & _
                                  "CASE i.AFTER_OPE_CMPC_CHK " & _
                                  "WHEN @CHK_CD_ON THEN @CHK_NM_ON " & _
                                  "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " & _
                                  "END AS AFTER_OPE_CMPC_CHK_NM," & _
                                  "i.PRE_OPE_DAYS," & _
                                  "i.AFTER_OPE_DAYS," & _
                                  "MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM," & _
                                  "MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2," & _
                                  "MTM_OPE_CNT.OPE_COUNT," & _
                                  "MTM_OPE_PART_CNT.OPE_PART," & _
                                  "i.REMARKS1," & _
                                  "i.REMARKS2," & _
                                  "i.SPT_DISEASE_ICD10_CD," & _
                                  "i.SPT_DISEASE_NM " & _
                                  "FROM MTT_SEARCH_RESULT AS s " & _
                                  "INNER JOIN LORRIRIA_OPE AS i " & _
                                  "                     ON s.PATIENT_NO         = i.PATIENT_NO " & _
                                  "                                            AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO " & _
                                  "                                            AND s.CH_NO              = i.CH_NO " & _
                                  "LEFT JOIN MTM_OPE_DIV " & _
                                  "                       ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD " & _
                                  "LEFT JOIN MTM_OPE_PLAN_EMERGENCY " & _
                                  "            ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " & _
                                  "LEFT JOIN MTM_ASA_PS_GRP" & vbTab & vbTab & vbTab & vbTab & vbTab & " ON i.ASA_PS_GRP_CD" & vbTab & vbTab & " = MTM_ASA_PS_GRP.ASA_PS_GRP_CD " & _
                                  "LEFT JOIN MTM_ANESTHESIA  " & vbTab & _
                                  "                 ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD " & _
                                  "LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2  " & _
                                  "ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD " & _
                                  "LEFT JOIN MTM_OPE_ASST_DIV  " & vbTab & _
                                  "             ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD " & _
                                  "LEFT JOIN MTM_OPE_ASST_DIV2  " & vbTab & _
                                  "             ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD " & _
                                  "LEFT JOIN MTM_OPE_CNT " & _
                                  "                       ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD " & _
                                  "LEFT JOIN MTM_OPE_PART_CNT " & _
                                  "                  ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD " & _
                                  "LEFT JOIN LORRIRIA_CH AS c " & _
                                  "             ON s.PATIENT_NO     = c.PATIENT_NO " & _
                                  "                                  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO " & _
                                  "                                  AND s.CH_NO          = c.CH_NO " & _
                                  "LEFT JOIN LORRIRIA_HSP AS H " & _
                                  "            ON s.PATIENT_NO     = h.PATIENT_NO " & _
                                  "                                  AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO " & _
                                  "LEFT JOIN QUAVOTEC_BASICINFO AS B " & _
                                  "      ON s.PATIENT_NO     = b.PATIENT_NO " & _
                                  "LEFT JOIN LORRIRIA_DEATH AS d " & _
                                  "          ON s.PATIENT_NO          = d.PATIENT_NO " & _
                                  "LEFT JOIN XTM_GENDER " & _
                                  "              ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                  "LEFT JOIN MTM_DEATH_LCT " & _
                                  "           ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                                  "LEFT JOIN MTM_DEATH_DIV " & _
                                  "           ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                                  "LEFT JOIN MTM_AFTER_OPE_DEATH_DIV " & _
                                  " ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                                  "LEFT JOIN MTM_DEPT " & _
                                  "                ON c.DEPT_CD             = MTM_DEPT.DEPT_CD " & _
                                  "LEFT JOIN MTM_WARD " & _
                                  "                ON c.WARD_CD             = MTM_WARD.WARD_CD " & _
                                  "LEFT JOIN XTM_STAFF AS C_STAFF " & _
                                  "    ON c.DOCTOR_CD           = C_STAFF.STAFF_CD " & _
                                  "LEFT JOIN MTM_HSP_CNL " & _
                                  "             ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD " & _
                                  "LEFT JOIN MTM_OUT_HSP_CNL " & _
                                  "         ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " & _
                                  "LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                                  "     ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                  "WHERE s.USER_CD   = @USER_CD " & _
                                  "  AND s.SEARCH_NO = @SEARCH_NO {0} ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO"
                        Case ENUM_SEARCHTYPE.WHERE

                            ' SqlPlus2 is the doctor fragment that getDataCnt stored, so the grid
                            ' takes the same statement shape as the count: no LORRIRIA_OPE_DOCTOR
                            ' join without it, the i3 derived table with it.
                            If SqlPlus2 Is Nothing Then

                                ' This uses the same column list and joins as ALL; {0} now carries
                                ' the LORRIRIA_OPE fragment written against alias i.
                                sql = "SELECT @SELECTED AS SELECTED," & _
                                      "s.PATIENT_NO," & _
                                      "s.HSP_HISTORY_NO," & _
                                      "s.CH_NO," & _
                                      "b.PATIENT_NM," & _
                                      "b.PATIENT_KNM," & _
                                      "XTM_GENDER.GENDER_NM," & _
                                      "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                                      "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                      "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                      "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                      "(SELECT AREA_RNM  " & _
                                      " FROM MTM_AREA " & _
                                      " WHERE AREA_CD = " & _
                                      "( " & _
                                      " SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " & _
                                      " WHERE PATIENT_NO = s.PATIENT_NO " & _
                                      " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC " & _
                                      ")) AS NEW_AREA_RNM," & _
                                      "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                                      "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                                      "d.DEATH_AGE," & _
                                      "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                                      "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                      "CASE d.AUTOPSY_CHK " & _
                                      "WHEN @CHK_CD_ON THEN @CHK_NM_ON " & _
                                      "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " & _
                                      "END AS AUTOPSY_CHK_NM," & _
                                      "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
                                      "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
                                      "c.BYOREKI_NO," & _
                                      "MTM_DEPT.DEPT_RNM," & _
                                      "c.DEPT_CD," & _
                                      "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
                                      "MTM_WARD.WARD_CD," & _
                                      "MTM_WARD.WARD_RNM," & _
                                      "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                                      "C_STAFF.STAFF_CD  AS C_STAFF_CD," & _
                                      "C_STAFF.STAFF_NM  AS C_STAFF_NM," & _
                                      "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," & _
                                      "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," & _
                                      "MTM_HSP_CNL.HSP_CNL_RNM," & _
                                      "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," & _
                                      "c.END_AGE," & _
                                      "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
                                      "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                      "c.HSP_DAYS," & _
                                      "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.OPE_SERIAL_NO) AS SORT_SEQ,i.OPE_SERIAL_NO AS SERIAL_NO," & _
                                      "MTM_OPE_DIV.OPE_DIV_RNM," & _
                                      "i.ICD9CM_CD," & _
                                      "i.SCORE_CD," & _
                                      "i.OPE_NM," & _
                                      "CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT," & _
                                      "i.OPE_TIME," & _
                                      "i.OPE_REQUIRED_TIME," & _
                                      "i.OPE_AGE," & _
                                      "MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," & _
                                      "CASE i.TIME_OUT_FLG " & _
                                      "WHEN @FLG_CD_ON THEN @FLG_NM_ON " & _
                                      "END AS TIME_OUT_FLG_NM," & _
                                      "MTM_ASA_PS_GRP.ASA_PS_GRP_RNM," & _
                                      "MTM_ANESTHESIA.ANESTHESIA_RNM," & _
                                      "MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2," & _
                                      "i.ANESTHESIA_TIME," & _
                                      "i.BLEEDING_VOLUME," & _
                                      "i.BLOOD_TRAN_VOLUME," & _
                                      "CASE i.AFTER_OPE_CMPC_CHK " & _
                                      "WHEN @CHK_CD_ON THEN @CHK_NM_ON " & _
                                      "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " & _
                                      "END AS AFTER_OPE_CMPC_CHK_NM," & _
                                      "i.PRE_OPE_DAYS," & _
                                      "i.AFTER_OPE_DAYS," & _
                                      "MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM," & _
                                      "MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2," & _
                                      "MTM_OPE_CNT.OPE_COUNT," & _
                                      "MTM_OPE_PART_CNT.OPE_PART," & _
                                      "i.REMARKS1," & _
                                      "i.REMARKS2," & _
                                      "i.SPT_DISEASE_ICD10_CD," & _
                                      "i.SPT_DISEASE_NM " & _
                                      "FROM MTT_SEARCH_RESULT AS s " & _
                                      "INNER JOIN LORRIRIA_OPE AS i " & _
                                      "                     ON s.PATIENT_NO         = i.PATIENT_NO " & _
                                      "                                            AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO " & _
                                      "                                            AND s.CH_NO              = i.CH_NO " & _
                                      "LEFT JOIN MTM_OPE_DIV " & _
                                      "                       ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD " & _
                                      "LEFT JOIN MTM_OPE_PLAN_EMERGENCY " & _
                                      "            ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " & _
                                      "LEFT JOIN MTM_ASA_PS_GRP" & vbTab & vbTab & vbTab & vbTab & vbTab & " ON i.ASA_PS_GRP_CD" & vbTab & vbTab & " = MTM_ASA_PS_GRP.ASA_PS_GRP_CD " & _
                                      "LEFT JOIN MTM_ANESTHESIA  " & vbTab & _
                                      "                 ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD " & _
                                      "LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2  " & _
                                      "ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD " & _
                                      "LEFT JOIN MTM_OPE_ASST_DIV  " & vbTab & _
                                      "             ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD " & _
                                      "LEFT JOIN MTM_OPE_ASST_DIV2  " & vbTab & _
                                      "             ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD " & _
                                      "LEFT JOIN MTM_OPE_CNT " & _
                                      "                       ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD " & _
                                      "LEFT JOIN MTM_OPE_PART_CNT " & _
                                      "                  ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD " & _
                                      "LEFT JOIN LORRIRIA_CH AS c " & _
                                      "             ON s.PATIENT_NO     = c.PATIENT_NO " & _
                                      "                                  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO " & _
                                      "                                  AND s.CH_NO          = c.CH_NO " & _
                                      "LEFT JOIN LORRIRIA_HSP AS H " & _
                                      "            ON s.PATIENT_NO     = h.PATIENT_NO " & _
                                      "                                  AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO " & _
                                      "LEFT JOIN QUAVOTEC_BASICINFO AS B " & _
                                      "      ON s.PATIENT_NO     = b.PATIENT_NO " & _
                                      "LEFT JOIN LORRIRIA_DEATH AS d " & _
                                      "          ON s.PATIENT_NO          = d.PATIENT_NO " & _
                                      "LEFT JOIN XTM_GENDER " & _
                                      "              ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                      "LEFT JOIN MTM_DEATH_LCT " & _
                                      "           ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                                      "LEFT JOIN MTM_DEATH_DIV " & _
                                      "           ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                                      "LEFT JOIN MTM_AFTER_OPE_DEATH_DIV " & _
                                      " ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                                      "LEFT JOIN MTM_DEPT " & _
                                      "                ON c.DEPT_CD             = MTM_DEPT.DEPT_CD " & _
                                      "LEFT JOIN MTM_WARD " & _
                                      "                ON c.WARD_CD             = MTM_WARD.WARD_CD " & _
                                      "LEFT JOIN XTM_STAFF AS C_STAFF " & _
                                      "    ON c.DOCTOR_CD           = C_STAFF.STAFF_CD " & _
                                      "LEFT JOIN MTM_HSP_CNL " & _
                                      "             ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD " & _
                                      "LEFT JOIN MTM_OUT_HSP_CNL " & _
                                      "         ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " & _
                                      "LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                                      "     ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                      "WHERE s.USER_CD   = @USER_CD " & _
                                      "  AND s.SEARCH_NO = @SEARCH_NO {0} ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO"

                            Else
                                ' The i3 derived table is joined after all the LEFT JOINs, as an
                                ' INNER JOIN, so surgeries with no doctor row meeting {1} leave
                                ' the grid just as they leave the count. Its GROUP BY keeps one i3
                                ' row per surgery, so several matching doctors do not repeat a
                                ' grid row.
                                sql = "SELECT @SELECTED AS SELECTED," & _
                                      "s.PATIENT_NO," & _
                                      "s.HSP_HISTORY_NO," & _
                                      "s.CH_NO," & _
                                      "b.PATIENT_NM," & _
                                      "b.PATIENT_KNM," & _
                                      "XTM_GENDER.GENDER_NM," & _
                                      "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," & _
                                      "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," & _
                                      "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," & _
                                      "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," & _
                                      "(SELECT AREA_RNM  " & _
                                      " FROM MTM_AREA " & _
                                      " WHERE AREA_CD = " & _
                                      "( " & _
                                      " SELECT TOP 1 AREA_CD FROM LORRIRIA_CH " & _
                                      " WHERE PATIENT_NO = s.PATIENT_NO " & _
                                      " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC " & _
                                      ")) AS NEW_AREA_RNM," & _
                                      "MTM_DEATH_LCT.DEATH_LCT_RNM," & _
                                      "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," & _
                                      "d.DEATH_AGE," & _
                                      "MTM_DEATH_DIV.DEATH_DIV_RNM," & _
                                      "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," & _
                                      "CASE d.AUTOPSY_CHK " & _
                                      "WHEN @CHK_CD_ON THEN @CHK_NM_ON " & _
                                      "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " & _
                                      "END AS AUTOPSY_CHK_NM," & _
                                      "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," & _
                                      "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," & _
                                      "c.BYOREKI_NO," & _
                                      "MTM_DEPT.DEPT_RNM," & _
                                      "c.DEPT_CD," & _
                                      "MTM_DEPT.DSPORDER AS DEPT_DSPORDER," & _
                                      "MTM_WARD.WARD_CD," & _
                                      "MTM_WARD.WARD_RNM," & _
                                      "MTM_WARD.DSPORDER AS WARD_DSPORDER," & _
                                      "C_STAFF.STAFF_CD  AS C_STAFF_CD," & _
                                      "C_STAFF.STAFF_NM  AS C_STAFF_NM," & _
                                      "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER," & _
                                      "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," & _
                                      "MTM_HSP_CNL.HSP_CNL_RNM," & _
                                      "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT," & _
                                      "c.END_AGE," & _
                                      "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," & _
                                      "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," & _
                                      "c.HSP_DAYS," & _
                                      "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.OPE_SERIAL_NO) AS SORT_SEQ,i.OPE_SERIAL_NO AS SERIAL_NO," & _
                                      "MTM_OPE_DIV.OPE_DIV_RNM," & _
                                      "i.ICD9CM_CD," & _
                                      "i.SCORE_CD," & _
                                      "i.OPE_NM," & _
                                      "CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT," & _
                                      "i.OPE_TIME," & _
                                      "i.OPE_REQUIRED_TIME," & _
                                      "i.OPE_AGE," & _
                                      "MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," & _
                                      "CASE i.TIME_OUT_FLG " & _
                                      "WHEN @FLG_CD_ON THEN @FLG_NM_ON " & _
                                      "END AS TIME_OUT_FLG_NM," & _
                                      "MTM_ASA_PS_GRP.ASA_PS_GRP_RNM," & _
                                      "MTM_ANESTHESIA.ANESTHESIA_RNM," & _
                                      "MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2," & _
                                      "i.ANESTHESIA_TIME," & _
                                      "i.BLEEDING_VOLUME," & _
                                      "i.BLOOD_TRAN_VOLUME," & _
                                      "CASE i.AFTER_OPE_CMPC_CHK " & _
                                      "WHEN @CHK_CD_ON THEN @CHK_NM_ON " & _
                                      "WHEN @CHK_CD_OFF THEN @CHK_NM_OFF " & _
                                      "END AS AFTER_OPE_CMPC_CHK_NM," & _
                                      "i.PRE_OPE_DAYS," & _
                                      "i.AFTER_OPE_DAYS," & _
                                      "MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM," & _
                                      "MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2," & _
                                      "MTM_OPE_CNT.OPE_COUNT," & _
                                      "MTM_OPE_PART_CNT.OPE_PART," & _
                                      "i.REMARKS1," & _
                                      "i.REMARKS2," & _
                                      "i.SPT_DISEASE_ICD10_CD," & _
                                      "i.SPT_DISEASE_NM " & _
                                      "FROM MTT_SEARCH_RESULT AS s " & _
                                      "INNER JOIN LORRIRIA_OPE AS i " & _
                                      "                     ON s.PATIENT_NO         = i.PATIENT_NO " & _
                                      "                                            AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO " & _
                                      "                                            AND s.CH_NO              = i.CH_NO " & _
                                      "LEFT JOIN MTM_OPE_DIV " & _
                                      "                       ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD " & _
                                      "LEFT JOIN MTM_OPE_PLAN_EMERGENCY " & _
                                      "            ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " & _
                                      "LEFT JOIN MTM_ASA_PS_GRP" & vbTab & vbTab & vbTab & vbTab & vbTab & " ON i.ASA_PS_GRP_CD" & vbTab & vbTab & " = MTM_ASA_PS_GRP.ASA_PS_GRP_CD " & _
                                      "LEFT JOIN MTM_ANESTHESIA  " & vbTab & _
                                      "                 ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD " & _
                                      "LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2  " & _
                                      "ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD " & _
                                      "LEFT JOIN MTM_OPE_ASST_DIV  " & vbTab & _
                                      "             ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD " & _
                                      "LEFT JOIN MTM_OPE_ASST_DIV2  " & vbTab & _
                                      "             ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD " & _
                                      "LEFT JOIN MTM_OPE_CNT " & _
                                      "                       ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD " & _
                                      "LEFT JOIN MTM_OPE_PART_CNT " & _
                                      "                  ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD " & _
                                      "LEFT JOIN LORRIRIA_CH AS c " & _
                                      "             ON s.PATIENT_NO     = c.PATIENT_NO " & _
                                      "                                  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO " & _
                                      "                                  AND s.CH_NO          = c.CH_NO " & _
                                      "LEFT JOIN LORRIRIA_HSP AS H " & _
                                      "            ON s.PATIENT_NO     = h.PATIENT_NO " & _
                                      "                                  AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO " & _
                                      "LEFT JOIN QUAVOTEC_BASICINFO AS B " & _
                                      "      ON s.PATIENT_NO     = b.PATIENT_NO " & _
                                      "LEFT JOIN LORRIRIA_DEATH AS d " & _
                                      "          ON s.PATIENT_NO          = d.PATIENT_NO " & _
                                      "LEFT JOIN XTM_GENDER " & _
                                      "              ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " & _
                                      "LEFT JOIN MTM_DEATH_LCT " & _
                                      "           ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " & _
                                      "LEFT JOIN MTM_DEATH_DIV " & _
                                      "           ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " & _
                                      "LEFT JOIN MTM_AFTER_OPE_DEATH_DIV " & _
                                      " ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " & _
                                      "LEFT JOIN MTM_DEPT " & _
                                      "                ON c.DEPT_CD             = MTM_DEPT.DEPT_CD " & _
                                      "LEFT JOIN MTM_WARD " & _
                                      "                ON c.WARD_CD             = MTM_WARD.WARD_CD " & _
                                      "LEFT JOIN XTM_STAFF AS C_STAFF " & _
                                      "    ON c.DOCTOR_CD           = C_STAFF.STAFF_CD " & _
                                      "LEFT JOIN MTM_HSP_CNL " & _
                                      "             ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD " & _
                                      "LEFT JOIN MTM_OUT_HSP_CNL " & _
                                      "         ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " & _
                                      "LEFT JOIN MTM_OUT_HSP_OUTCOME " & _
                                      "     ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD " & _
                                      "INNER JOIN " & _
                                      "(SELECT  i2.PATIENT_NO ,i2.HSP_HISTORY_NO ,i2.CH_NO ,i2.OPE_SERIAL_NO " & _
                                      "FROM MTT_SEARCH_RESULT AS s " & _
                                      "INNER JOIN LORRIRIA_OPE_DOCTOR AS i2 " & _
                                      "   ON s.PATIENT_NO      = i2.PATIENT_NO " & _
                                      "  AND s.HSP_HISTORY_NO  = i2.HSP_HISTORY_NO " & _
                                      "  AND s.CH_NO           = i2.CH_NO " & _
                                      "WHERE s.USER_CD   = @USER_CD " & _
                                      "  AND s.SEARCH_NO = @SEARCH_NO {1} GROUP BY i2.PATIENT_NO,i2.HSP_HISTORY_NO,i2.CH_NO,i2.OPE_SERIAL_NO" & _
                                      ") AS i3 " & _
                                      " ON i.PATIENT_NO        = i3.PATIENT_NO" & _
                                      " AND i.HSP_HISTORY_NO    = i3.HSP_HISTORY_NO" & _
                                      " AND i.CH_NO             = i3.CH_NO" & _
                                      " AND i.OPE_SERIAL_NO     = i3.OPE_SERIAL_NO" & _
                                      " WHERE s.USER_CD   = @USER_CD" & _
                                      "   AND s.SEARCH_NO = @SEARCH_NO {0} ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO"

                            End If
                    End Select

                    'ＳＱＬ設定
                    db.setSQLDa(String.Format(sql, SqlPlus, SqlPlus2), False)
                    'パラメータ設定
                    setSearchDbParam(db, True)

                    ' The order matches getDataCnt: base parameters first, then @FIXED_CD for MAIN
                    ' only. Every parameter name in the SQL has to be registered before
                    ' execQueryDa runs it.
                    If pSearchType = ENUM_SEARCHTYPE.MAIN Then
                        setDbParam(db, pSearchType)                 'オリジナルパラメータセット
                    End If

                    'ＳＱＬ実行
                    db.execQueryDa(dt)

                    'データテーブルを返す
                    Return dt
                End Using
            End Using


        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' 子画面処理後の処理
    ''' </summary>
    ''' <param name="ret">戻り処理区分</param>
    ''' <param name="de">子画面より返された設定データ</param>
    ''' <remarks>各機能に応じて、実装してください</remarks>
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, _
                                 ByVal de As System.Collections.DictionaryEntry)
        ' keyStr holds the returning child's key as text for the Select Case below.
        Dim keyStr As String
        '------------
        '   LOG出力
        '------------
        log(clsSysMst.logLevel.DBG, "rcvData", "子画面処理後の処理 START")

        Try
            keyStr = de.Key.ToString
            Select Case keyStr
                ' Only a return from the narrowing form is handled in this override.
                Case CST_SHOW_MSR070F040_ID
                    ' Any result other than OK, such as a cancel, leaves every SELECTED value as
                    ' it was. On OK, matchData runs before setSelectCnt, so the count is taken
                    ' after narrowing.
                    If ret = Enum_FormReturn.OK Then
                        ' 一覧の選択を解除する
                        Call matchData()
                        setSelectCnt()
                    End If
                Case Else
                    ' Results from any other child form keep the base form's handling.
                    MyBase.rcvData(ret, de)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
