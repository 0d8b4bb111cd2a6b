' Searches the patient table with optional criteria and lists the matches in a grid, so the user
' can pick one patient and return it. The criteria are a number, a name, a kana name, a gender and
' a birth date, each switched on by its own checkbox. Load sets up the helper classes, the gender
' list, the sort keys and the labels, and Shown restores the remembered settings. A search runs
' getPatient, which picks one of the SQL variants, binds its parameters through setSqlPara and may
' reformat birth dates. Confirming sets fret, loads the record through getReturnPatient and ends
' the form. FormClosing then saves the settings and hands fret and _PatientOneRec to
' OwnerForm.backForm.
Imports TELREMEX
Imports TELREMEX.clsSysMst
Imports TELREMEX.clsConst

''' <summary>
''' Patient search dialog built on BRIVIVEL000F010. Confirming fills the owner controls given to the
''' constructor. It also hands the record, keyed by pPara, back through backForm when the form
''' closes.
''' </summary>
Public Class BRIVIVEL010F010

#Region "Declaration"
    '独自ソートクラス
    Private cliGridSort As clsGridSort
    '独自スタイル設定クラス
    Private cliGridStyle As clsGridStyle
    '性別マスタクラス
    Private cliXTM_GENDER As clsXTM_GENDER

    '前回使用値クラス
    Private cliQUAVOTEC_LASTVALUE As TELREMEX.clsQUAVOTEC_LASTVALUE

    ''前回使用値保持コントロールID
    Private LastValueCtl() As String = {"chk001BRIVIVEL010F010", "chk003BRIVIVEL010F010", "lik005BRIVIVEL010F010", "chk006BRIVIVEL010F010", _
                                        "lik008BRIVIVEL010F010", "chk009BRIVIVEL010F010", "chk012BRIVIVEL010F010", "chk018BRIVIVEL010F010"}

    ''' <summary>
    ''' SQL LIKE wildcard that setSqlPara adds to the head, the tail, both ends or neither end of
    ''' the name and kana text, depending on each link control's MatchingCriteria.
    ''' </summary>
    Private Const WILDCARDCHAR As String = "%"

    ''' <summary>
    ''' Only the owner's name is stored here, and _OwnerCtlObj stays Nothing, so confirming fills no
    ''' control. The name is still passed to LoadLastValue and SaveLastValue.
    ''' </summary>
    Public Sub New(ByVal pPara As String, ByVal ownerctl As String, ByVal eprdmode As Enum_BRIVIVEL010F010_Prd)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _Para = pPara
        _OwnerCtl = ownerctl
        _Prd = eprdmode
    End Sub
    ''' <summary>
    ''' Keeps the control as well as its name, so getReturnPatient writes the chosen PATIENT_NO into
    ''' its Text on confirm.
    ''' </summary>
    Public Sub New(ByVal pPara As String, ByVal ownerctl As Control, ByVal eprdmode As Enum_BRIVIVEL010F010_Prd)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _Para = pPara
        _OwnerCtlObj = ownerctl
        _OwnerCtl = ownerctl.Name
        _Prd = eprdmode
    End Sub
    ''' <summary>
    ''' As the overload above, and namectl also receives the chosen patient's PATIENT_NM on confirm.
    ''' </summary>
    Public Sub New(ByVal pPara As String, ByVal ownerctl As Control, ByVal namectl As Control, ByVal eprdmode As Enum_BRIVIVEL010F010_Prd)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _Para = pPara
        _OwnerCtlObj = ownerctl
        _OwnerCtl = ownerctl.Name
        _NameCtl = namectl
        _Prd = eprdmode
    End Sub

    ''' <summary>
    ''' Becomes the Key of _PatientOneRec, so the entry passed to backForm carries the caller's own
    ''' tag next to the patient record.
    ''' </summary>
    Private _Para As String

    Private _PatientNo As String
    ''' <summary>
    ''' DictionaryEntry is a structure, so getReturnPatient sets Key and Value on the field
    ''' directly. Until a confirm succeeds, both stay Nothing.
    ''' </summary>
    Private _PatientOneRec As DictionaryEntry
    Private _OwnerCtl As String = Nothing
    Private _OwnerCtlObj As Control = Nothing
    Private _NameCtl As Control = Nothing

    ''' <summary>
    ''' Chooses which table getPatient joins to supply BYOREKI_NO. In Load, both values set the same
    ''' texts from ENV_00001.
    ''' </summary>
    Public Enum Enum_BRIVIVEL010F010_Prd
        prdM
        prdL
    End Enum

    ''' <summary>
    ''' Every constructor overwrites this default with its eprdmode argument.
    ''' </summary>
    Private _Prd As Enum_BRIVIVEL010F010_Prd = Enum_BRIVIVEL010F010_Prd.prdM

    ''戻り値
    Private fret As frmBase.Enum_FormReturn = Nothing

    ''画面（BRIVIVEL000S010)
    Private OwnerForm As frmBase

    ''生年月日表示区分
    Private ENV_BIRTH_DIV As String = Nothing
#End Region
#Region "FormEvents"
    ''' <summary>
    ''' 画面Load処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub BRIVIVEL010F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者検索画面＿初期表示" + " Start")

        Try

            ''クラスインスタンス作成
            cliGridSort = New clsGridSort
            cliGridStyle = New clsGridStyle
            cliXTM_GENDER = New clsXTM_GENDER

            ' The class is given this form as its constructor argument. It is kept only until
            ' FormClosing clears it.
            cliQUAVOTEC_LASTVALUE = New TELREMEX.clsQUAVOTEC_LASTVALUE(Me)

            ''オーナーフォーム
            OwnerForm = CType(Me.Owner, frmBase)

            ''グリッドの最大表示行数を決定
            cliGridStyle.setGridHeight(dgv015BRIVIVEL010F010)

            ''性別コンボボックスを作成
            cmb010BRIVIVEL010F010.setDropDownWidth()
            ' DisplayMember and ValueMember are both GENDER_CD, so the combo's Text holds the
            ' code. setSqlPara sends that Text as @GENDER_CD, while DisplayMemberEx shows the
            ' name.
            cmb010BRIVIVEL010F010.DisplayMember = "GENDER_CD"
            cmb010BRIVIVEL010F010.DisplayMemberEx = "GENDER_NM"
            cmb010BRIVIVEL010F010.ValueMember = "GENDER_CD"
            ' The members are set before DataSource so that the binding uses them.
            ' setDropDownWidth is called again after this line, once the list holds items.
            cmb010BRIVIVEL010F010.DataSource = cliXTM_GENDER.getGenderList
            cmb010BRIVIVEL010F010.setDropDownWidth()

            ''リンクボタンの初期設定
            lik005BRIVIVEL010F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch
            ' Name and kana both start as prefix match. Shown may replace this, because lik005 and
            ' lik008 are among the remembered controls in LastValueCtl.
            lik008BRIVIVEL010F010.MatchingCriteria = BT_Like.Enum_MatchingCriteria.PrefixMatch


            ''データグリッドオートジェネレイト
            dgv015BRIVIVEL010F010.AutoGenerateColumns = False

            ''独自ソートクラス設定
            setGridSortCriteria()
            ' Select Case True runs the first case whose condition is true. Either mode sets the
            ' number checkbox, the grid column header, its tooltip and the show-column checkbox
            ' from ENV_00001. Any other mode leaves the designer texts.
            Select Case True
                Case _Prd = Enum_BRIVIVEL010F010_Prd.prdM
                    chk001BRIVIVEL010F010.Text = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                    c02015BRIVIVEL010F010.HeaderText = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                    c02015BRIVIVEL010F010.ToolTipText = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                    chk018BRIVIVEL010F010.Text = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001) & "を表示する"
                Case _Prd = Enum_BRIVIVEL010F010_Prd.prdL
                    chk001BRIVIVEL010F010.Text = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                    c02015BRIVIVEL010F010.HeaderText = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                    c02015BRIVIVEL010F010.ToolTipText = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001)
                    chk018BRIVIVEL010F010.Text = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00001) & "を表示する"
                Case Else

            End Select


            ' ENV_BIRTH_DIV is a string but is compared with the numbers 0 and 1 below, so VB
            ' converts it. A non-numeric value throws, which ends in the Catch: ErrorProc, cancel
            ' flag, EndProc.
            ENV_BIRTH_DIV = ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_00030)

            ' Exactly 0 gives the western date style for the birth-date input, and any other value
            ' gives the Japanese style. getPatient reformats grid dates only when the value is
            ' exactly 1.
            If ENV_BIRTH_DIV = 0 Then
                dte013BRIVIVEL010F010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Wst_Style
            Else
                dte013BRIVIVEL010F010.DateStyle = TELREMEX.BT_Date.Enum_DateStyle.Jpn_Style
            End If

        Catch ex As Exception
            ''エラー処理を行う
            ErrorProc(ex, True)
            ' OwnerForm is Nothing if the failure came before its assignment, so the cancel flag
            ' is set only when an owner is known.
            If OwnerForm Is Nothing = False Then
                OwnerForm.setCancelFlg(True)
            End If
            ''フォームを終了する
            EndProc()
        End Try
    End Sub

    ''' <summary>
    '''　　画面Shown処理　前回使用値を表示する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub BRIVIVEL010F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者検索画面＿初期値表示" + " Start")

        Try

            ' Restores the eight controls listed in LastValueCtl, passing the owner control name.
            ' SaveLastValue in FormClosing uses the same pair, so what was saved there comes back
            ' here.
            LoadLastValue(LastValueCtl, _OwnerCtl)
            ''入力可能な最初のコントロールにフォーカスをセットする
            Select Case True
                ' Focuses the first enabled input in fixed order: number, name, kana, gender,
                ' birth date. If none is enabled, focus stays where the form put it.
                Case msk002BRIVIVEL010F010.Enabled
                    msk002BRIVIVEL010F010.Focus()
                Case txt004BRIVIVEL010F010.Enabled
                    txt004BRIVIVEL010F010.Focus()
                Case txt007BRIVIVEL010F010.Enabled
                    txt007BRIVIVEL010F010.Focus()
                Case cmb010BRIVIVEL010F010.Enabled
                    cmb010BRIVIVEL010F010.Focus()
                Case dte013BRIVIVEL010F010.Enabled
                    dte013BRIVIVEL010F010.Focus()
                Case Else
            End Select

        Catch ex As Exception
            ''エラー処理を行う
            ErrorProc(ex, True)
            ''フォームを終了する
            EndProc()
        End Try

    End Sub

    ''' <summary>
    '''　画面クローズ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub BRIVIVEL010F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing

        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者検索画面＿終了処理" + " Start")
        Try

            ' Runs first in the Try, so the search settings are saved before the grid's table is
            ' disposed.
            SaveLastValue(LastValueCtl, _OwnerCtl)
            ' The grid's source is disposed only when it is a DataTable, as SearchProc assigns. It
            ' stays Nothing if no search ran.
            If Me.dgv015BRIVIVEL010F010.DataSource Is Nothing = False AndAlso _
                TypeOf (Me.dgv015BRIVIVEL010F010.DataSource) Is DataTable Then
                DirectCast(dgv015BRIVIVEL010F010.DataSource, DataTable).Dispose()
            End If

        Catch ex As Exception
            ''エラー処理を行う
            ErrorProc(ex, True)
        Finally
            ' This inner Try swallows any error from setCloseFlg or backForm, so the clearing
            ' below always runs and closing is never blocked.
            Try
                ''フォームを閉じられるように設定
                setCloseFlg()
                ''他のフォームに戻る
                If fret = frmBase.Enum_FormReturn.CANSEL Then
                    ' Only an explicit CANSEL value takes the no-result path. OK set by UpdProc,
                    ' or any other value, passes fret and the record.
                    OwnerForm.backForm(False)
                Else
                    ' The entry has _Para as Key and the full record as Value. Value is Nothing if
                    ' confirm never ran or the lookup returned nothing.
                    OwnerForm.backForm(False, fret, _PatientOneRec)
                End If
            Catch ex As Exception
                ''無視
            End Try

            ' Detaches the grid from the table that was disposed above.
            dgv015BRIVIVEL010F010.DataSource = Nothing

            cliGridSort = Nothing

            cliGridStyle = Nothing

            cliXTM_GENDER = Nothing

            cliQUAVOTEC_LASTVALUE = Nothing

            ' The fields are cleared only after backForm has received _PatientOneRec. _Prd =
            ' Nothing sets the enum to 0, which is prdM as its first member.
            _Para = Nothing
            _PatientNo = Nothing
            _PatientOneRec = Nothing
            _OwnerCtl = Nothing
            _NameCtl = Nothing
            _Prd = Nothing

            fret = Nothing
            ''Nothingし忘れ対応
            OwnerForm = Nothing
        End Try

    End Sub
#End Region
#Region "Click and DoubleClick"
    ''' <summary>
    '''　確定ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn004BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn004BRIVIVEL000F010.Click

        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "確定ボタンクリック" + " Start")

        ' Exceptions that UpdProc rethrows end up here and go to ErrorProc. A failed confirm is
        ' reported in place instead of leaving the handler.
        Try
            ''確定処理
            UpdProc()
        Catch ex As Exception
            ''エラー処理を行う
            ErrorProc(ex, True)
        End Try

    End Sub
    ''' <summary>
    '''　閉じるボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn005BRIVIVEL000F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005BRIVIVEL000F010.Click

        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "閉じるボタンクリック" + " Start")

        ' Closing without confirming leaves fret unset by UpdProc, so FormClosing takes the path
        ' chosen by fret's default value.
        Try
            ''終了処理
            EndProc()
        Catch ex As Exception
            ''エラー処理を行う
            ErrorProc(ex, True)
        End Try

    End Sub
    ''' <summary>
    '''　検索ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn022BRIVIVEL010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn014BRIVIVEL010F010.Click

        ' The handler is wired to btn014 and runs the same search as F11.
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "検索ボタンクリック" + " Start")

        Try
            ''検索
            SearchProc()
        Catch ex As Exception
            ''エラー処理を行う
            ErrorProc(ex, True)
        End Try

    End Sub
#Region "Grid Events"
    ''' <summary>
    '''　患者一覧データグリッド列ヘッダクリック (独自ソートを行う）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub dgv023BRIVIVEL010F010_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv015BRIVIVEL010F010.ColumnHeaderMouseClick

        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者一覧グリッド列ヘッダクリック（独自ソート） Start")

        ' The wait cursor is restored in Finally, which also runs when Exit Try leaves early.
        Me.Cursor = Cursors.WaitCursor

        ' SortRow receives the column's DataPropertyName as the key registered in
        ' setGridSortCriteria. For example, a column bound to BIRTH_DT_STR sorts by BIRTH_DT and
        ' then PATIENT_NO.
        Try
            ''データが無ければ帰る
            If CType(sender, DataGridView).Rows.Count <= 0 Then
                ' An empty grid has nothing to sort, so the click is ignored.
                Exit Try
            End If

            ''ソート可能列でなければ帰る
            If CType(sender, DataGridView).Columns(e.ColumnIndex).SortMode <> DataGridViewColumnSortMode.Programmatic Then
                ' Only columns whose SortMode is Programmatic are handled here. Other columns are
                ' left to the grid.
                Exit Try
            End If

            ''列をソート
            cliGridSort.SortRow(CType(sender, DataGridView), _
                                CType(sender, DataGridView).Columns(e.ColumnIndex).DataPropertyName, _
                                e.ColumnIndex)

        Catch ex As Exception
            ''エラー処理を行う
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    '''　患者一覧データグリッドダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub dgv023BRIVIVEL010F010_CellDoubleClick(ByVal sender As System.Object, _
                                                 ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgv015BRIVIVEL010F010.CellDoubleClick

        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者一覧グリッドダブルクリック" + " Start")

        Try
            ''ヘッダー行だった場合は、何もしない。
            If e.RowIndex < 0 Then
                ' RowIndex is -1 for the column header row, so a double-click there does not
                ' confirm.
                Exit Try
            End If

            ' A double-click on a data row takes the same confirm path as the confirm button, F7
            ' and Enter on the grid.
            UpdProc()

        Catch ex As Exception
            ''エラー処理を行う
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
#End Region

#Region "Methods"
    ''' <summary>
    '''　患者一覧取得
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Function getPatient() As DataTable

        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者一覧データ取得 Start")
        ' Created before the Try, so Case Else can return it empty without touching the database.
        Dim outData As New DataTable
        Try

            ' Using disposes clsDB when the query ends, even on error. The reformatting below runs
            ' after the connection is released.
            Using db As New clsDB(ctlConfigData, False)
                With db
                    ' There are six query variants. _Prd picks the table that supplies BYOREKI_NO
                    ' (LORRIRIA_CH for prdM, LTI_MNGITEMINFO for prdL). chk018 decides whether
                    ' BYOREKI_NO is selected, and chk001 decides whether that table is joined at
                    ' all.
                    Select Case True
                        ' Each "@X_CHK IS NULL OR ..." makes a criterion optional, and setSqlPara
                        ' sends each _CHK flag with its third argument true when the checkbox is
                        ' off. GROUP BY over every selected column folds duplicate join rows into
                        ' one. When BYOREKI_NO is selected, a patient with two different
                        ' BYOREKI_NO values gives two rows, ordered by PATIENT_NO and then
                        ' BYOREKI_NO.
                        Case _Prd = Enum_BRIVIVEL010F010_Prd.prdM AndAlso chk018BRIVIVEL010F010.Checked = True
                            .setSQLDa(" SELECT B.PATIENT_NO, I.BYOREKI_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM,  " + _
                      "B.GENDER_CD, G.GENDER_NM, CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR ,B.BIRTH_DT, " + _
                                                " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                      " FROM ((((QUAVOTEC_BASICINFO B LEFT JOIN LORRIRIA_CH I ON B.PATIENT_NO=I.PATIENT_NO )" + _
                                 " LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" + _
                       " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" + _
                       " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" + _
                      " WHERE ( @BYOREKI_NO_CHK IS NULL OR I.BYOREKI_NO=@BYOREKI_NO )" + _
                       " AND ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM" + _
                             " OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" + _
                       " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM" + _
                               " OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" + _
                       " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" + _
                       " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" + _
                      " GROUP BY B.PATIENT_NO, I.BYOREKI_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                          " B.GENDER_CD, G.GENDER_NM ,B.BIRTH_DT, " + _
                                               " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                      " ORDER BY B.PATIENT_NO, I.BYOREKI_NO", False)
                        ' The table is joined, so the BYOREKI_NO filter can still apply, but the
                        ' column is not selected. GROUP BY then folds a patient's several
                        ' BYOREKI_NO rows back into one.
                        Case _Prd = Enum_BRIVIVEL010F010_Prd.prdM AndAlso _
                            chk018BRIVIVEL010F010.Checked = False AndAlso chk001BRIVIVEL010F010.Checked = True
                            .setSQLDa(" SELECT B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                                   " B.GENDER_CD, G.GENDER_NM, CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR ,B.BIRTH_DT, " + _
                                                         " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                                   " FROM ((((QUAVOTEC_BASICINFO B LEFT JOIN LORRIRIA_CH I ON B.PATIENT_NO=I.PATIENT_NO )" + _
                                              " LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" + _
                                    " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" + _
                                    " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" + _
                                   " WHERE ( @BYOREKI_NO_CHK IS NULL OR I.BYOREKI_NO=@BYOREKI_NO )" + _
                                    " AND ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM" + _
                                          " OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" + _
                                    " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM" + _
                                            " OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" + _
                                    " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" + _
                                    " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" + _
                                   " GROUP BY B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                                       " B.GENDER_CD, G.GENDER_NM , B.BIRTH_DT, D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                                   " ORDER BY B.PATIENT_NO", False)
                        ' The table is not joined and the WHERE clause has no BYOREKI_NO
                        ' condition. The BYOREKI_NO parameters that setSqlPara declares play no
                        ' part in this variant.
                        Case _Prd = Enum_BRIVIVEL010F010_Prd.prdM AndAlso _
                            chk018BRIVIVEL010F010.Checked = False AndAlso chk001BRIVIVEL010F010.Checked = False
                            .setSQLDa(" SELECT B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                                   " B.GENDER_CD, G.GENDER_NM, CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR , B.BIRTH_DT, " + _
                                                           " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                                   " FROM (((QUAVOTEC_BASICINFO B LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" + _
                                   " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" + _
                                   " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" + _
                                   " WHERE ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM" + _
                                          " OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" + _
                                   " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM" + _
                                         " OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" + _
                                   " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" + _
                                   " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" + _
                                   " GROUP BY B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                                      " B.GENDER_CD, G.GENDER_NM , B.BIRTH_DT, D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                                   " ORDER BY B.PATIENT_NO", False)
                        ' Same shape as the first prdM variant, with LTI_MNGITEMINFO as the source
                        ' of BYOREKI_NO.
                        Case _Prd = Enum_BRIVIVEL010F010_Prd.prdL AndAlso chk018BRIVIVEL010F010.Checked = True
                            .setSQLDa(" SELECT B.PATIENT_NO, I.BYOREKI_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                              " B.GENDER_CD, G.GENDER_NM, CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR , B.BIRTH_DT, " + _
                                                            " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                              " FROM ((((QUAVOTEC_BASICINFO B LEFT JOIN LTI_MNGITEMINFO I ON B.PATIENT_NO=I.PATIENT_NO )" + _
                              " LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" + _
                               " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" + _
                               " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" + _
                              " WHERE ( @BYOREKI_NO_CHK IS NULL OR I.BYOREKI_NO=@BYOREKI_NO )" + _
                              " AND ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM" + _
                                     " OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" + _
                              " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM" + _
                                     " OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" + _
                              " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" + _
                              " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" + _
                              " GROUP BY B.PATIENT_NO, I.BYOREKI_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                                 " B.GENDER_CD, G.GENDER_NM ,B.BIRTH_DT, " + _
                                               " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                              " ORDER BY B.PATIENT_NO, I.BYOREKI_NO", False)

                        ' Same as the matching prdM variant: joined for filtering on BYOREKI_NO,
                        ' but the column is not selected.
                        Case _Prd = Enum_BRIVIVEL010F010_Prd.prdL AndAlso _
                            chk018BRIVIVEL010F010.Checked = False AndAlso chk001BRIVIVEL010F010.Checked = True
                            .setSQLDa(" SELECT B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                                   " B.GENDER_CD, G.GENDER_NM, CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR , B.BIRTH_DT, " + _
                                   " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                                   " FROM ((((QUAVOTEC_BASICINFO B LEFT JOIN LTI_MNGITEMINFO I ON B.PATIENT_NO=I.PATIENT_NO )" + _
                                              " LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" + _
                                    " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" + _
                                   " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" + _
                                   " WHERE ( @BYOREKI_NO_CHK IS NULL OR I.BYOREKI_NO=@BYOREKI_NO )" + _
                                    " AND ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM" + _
                                         " OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" + _
                                   " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM" + _
                                         " OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" + _
                                   " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" + _
                                   " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" + _
                                   " GROUP BY B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                                        " B.GENDER_CD, G.GENDER_NM ,B.BIRTH_DT, " + _
                                         " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                                   " ORDER BY B.PATIENT_NO", False)
                        ' Same as the matching prdM variant: no BYOREKI_NO table, so the number
                        ' criterion has no effect.
                        Case _Prd = Enum_BRIVIVEL010F010_Prd.prdL AndAlso _
                            chk018BRIVIVEL010F010.Checked = False AndAlso chk001BRIVIVEL010F010.Checked = False
                            .setSQLDa(" SELECT B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                                  " B.GENDER_CD, G.GENDER_NM, CONVERT(VARCHAR,B.BIRTH_DT,111) AS BIRTH_DT_STR ,B.BIRTH_DT, " + _
                                                        " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                                  " FROM (((QUAVOTEC_BASICINFO B LEFT JOIN XTM_GENDER G ON B.GENDER_CD=G.GENDER_CD )" + _
                                   " LEFT JOIN LORRIRIA_DEATH D ON B.PATIENT_NO=D.PATIENT_NO)" + _
                                  " LEFT JOIN MTM_DEATH_LCT L ON D.DEATH_LCT_CD=L.DEATH_LCT_CD)" + _
                                  " WHERE ( @PATIENT_NM_CHK IS NULL OR (B.PATIENT_NM LIKE @PATIENT_NM" + _
                                            " OR B.PREVIOUS1_NM LIKE @PATIENT_NM OR B.PREVIOUS2_NM LIKE @PATIENT_NM ))" + _
                                  " AND ( @PATIENT_KNM_CHK IS NULL OR (B.PATIENT_KNM LIKE @PATIENT_KNM" + _
                                         " OR B.PREVIOUS1_KNM LIKE @PATIENT_KNM OR B.PREVIOUS2_KNM LIKE @PATIENT_KNM ))" + _
                                  " AND ( @GENDER_CD_CHK IS NULL OR B.GENDER_CD=@GENDER_CD )" + _
                                  " AND ( @BIRTH_DT_CHK IS NULL OR B.BIRTH_DT=@BIRTH_DT )" + _
                                  " GROUP BY B.PATIENT_NO, B.PATIENT_NM, B.PATIENT_KNM, B.PREVIOUS1_NM, B.PREVIOUS2_NM, " + _
                                     " B.GENDER_CD, G.GENDER_NM ,B.BIRTH_DT, " + _
                                       " D.DEATH_LCT_CD, L.DEATH_LCT_RNM " + _
                                  " ORDER BY B.PATIENT_NO", False)
                        ' When no combination matches, the empty table goes back without a query
                        ' or date reformatting. SearchProc then shows a count of 0.
                        Case Else

                            Return outData

                    End Select


                    ''パラメータ設定
                    setSqlPara(db)

                    ''SQL発行
                    .execQueryDa(outData)

                End With

            End Using
            ' Only when ENV_BIRTH_DIV is exactly 1 are the SQL's yyyy/mm/dd strings (CONVERT style
            ' 111) rewritten into era form. BIRTH_DT stays a real date for sorting.
            If ENV_BIRTH_DIV = 1 Then
                ''ダウンロードした生年月日の日付がDateTimeに変換できない為、和暦表示の場合再設定を行う
                setBirthDayFormat(outData)
            End If
        Catch ex As Exception
            ' Rethrows with the stack trace intact. The caller's handler reports the error.
            Throw
        End Try

        Return outData

    End Function
    ''' <summary>
    ''' SQL で生年月日文字列として取得をする場合、カレンダークラスを経由して
    ''' 和暦に変換してから取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBirthDayFormat(ByVal datData As DataTable)

        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "生年月日の再設定 START")

        Dim CalendarData As clsCalender = Nothing
        Dim JapaneseCalendars As Globalization.JapaneseCalendar = Nothing
        ' Set here and cleared in Finally.
        Dim startDateTime As DateTime = Now()
        Try

            CalendarData = New clsCalender()
            JapaneseCalendars = New Globalization.JapaneseCalendar()

            ' Rewrites BIRTH_DT_STR row by row, leaving BIRTH_DT untouched.
            For Each row As DataRow In datData.Rows

                ' Empty or unparsable strings, such as a NULL BIRTH_DT turned into an empty
                ' string, keep their text.
                If String.IsNullOrEmpty(row("BIRTH_DT_STR").ToString) = False AndAlso _
                    IsDate(row("BIRTH_DT_STR").ToString) = True Then

                    ' The result is getGengoHalf's era prefix, then the two-digit year in the
                    ' Japanese calendar, then "/MM/dd". For example, "1990/03/14" has
                    ' Japanese-calendar year 2, giving the prefix plus "02/03/14".
                    row("BIRTH_DT_STR") = CalendarData.getGengoHalf(CDate(row("BIRTH_DT_STR").ToString)) & _
                                            JapaneseCalendars.GetYear(CDate(row("BIRTH_DT_STR").ToString)).ToString("00") & _
                                            "/" & Format(CDate(row("BIRTH_DT_STR").ToString), "MM/dd")
                End If
            Next row

            ' Marks the rewritten rows unchanged, so the reformatting does not show as pending
            ' edits in the DataTable.
            datData.AcceptChanges()

        Catch ex As Exception
            Throw
        Finally
            ' The calendar helper is disposed even when the loop throws.
            If CalendarData Is Nothing = False Then
                CalendarData.Dispose()
            End If
            CalendarData = Nothing
            JapaneseCalendars = Nothing
            startDateTime = Nothing
        End Try
    End Sub
    ''' <summary>
    '''　SQLパラメータを設定する
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub setSqlPara(ByVal db As clsDB)
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "SQLパラメータをセットする Start")

        ' These start as Nothing, and VB string + treats Nothing as empty. Exact match therefore
        ' sends the text alone: "Sato" stays "Sato".
        Dim nameHeadWildcard As String = Nothing
        Dim nameTailWildcard As String = Nothing
        Dim kanaHeadWildcard As String = Nothing
        Dim kanaTailWildcard As String = Nothing
        Try

            With db
                ' All ten parameters are declared on every search, whichever SQL variant was set.
                ' @BIRTH_DT is DateTime, while every flag and the other values are NVarChar.
                .setParamDa("@BYOREKI_NO", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@BYOREKI_NO_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@PATIENT_NM", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@PATIENT_NM_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@PATIENT_KNM", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@PATIENT_KNM_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@GENDER_CD", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@GENDER_CD_CHK", clsDB.Enum_dbType.dbNVarChar)
                .setParamDa("@BIRTH_DT", clsDB.Enum_dbType.dbDateTime)
                .setParamDa("@BIRTH_DT_CHK", clsDB.Enum_dbType.dbNVarChar)

                ''氏名の一致条件
                Select Case lik005BRIVIVEL010F010.MatchingCriteria
                    ' BroadMatch wraps both ends, so "Sato" becomes "%Sato%". PrefixMatch gives
                    ' "Sato%", and BackwardMatch gives "%Sato".
                    Case BT_Like.Enum_MatchingCriteria.BroadMatch  ''部分一致
                        nameHeadWildcard = WILDCARDCHAR
                        nameTailWildcard = WILDCARDCHAR
                    Case BT_Like.Enum_MatchingCriteria.PrefixMatch  ''前方一致
                        nameTailWildcard = WILDCARDCHAR
                    Case BT_Like.Enum_MatchingCriteria.BackwardMatch  ''後方一致
                        nameHeadWildcard = WILDCARDCHAR
                    Case BT_Like.Enum_MatchingCriteria.ExactMatch  ''完全一致
                        ''何もしない
                End Select
                ''カナの一致条件
                Select Case lik008BRIVIVEL010F010.MatchingCriteria
                    ' Same mapping as for the name, driven by the kana link control.
                    Case BT_Like.Enum_MatchingCriteria.BroadMatch  ''部分一致
                        kanaHeadWildcard = WILDCARDCHAR
                        kanaTailWildcard = WILDCARDCHAR
                    Case BT_Like.Enum_MatchingCriteria.PrefixMatch  ''前方一致
                        kanaTailWildcard = WILDCARDCHAR
                    Case BT_Like.Enum_MatchingCriteria.BackwardMatch  ''後方一致
                        kanaHeadWildcard = WILDCARDCHAR
                    Case BT_Like.Enum_MatchingCriteria.ExactMatch  ''完全一致
                        ''何もしない
                End Select

                ''物番号
                .setValDa("@BYOREKI_NO", msk002BRIVIVEL010F010.Text,
                                   String.IsNullOrEmpty(msk002BRIVIVEL010F010.Text))
                ' The flag holds CheckOn when the box is checked. Its third argument is true
                ' exactly when the box is off, which is when the SQL's "@BYOREKI_NO_CHK IS NULL"
                ' branch is meant to pass every row.
                .setValDa("@BYOREKI_NO_CHK", IIf(chk001BRIVIVEL010F010.Checked = True, Enum_CheckBox_Flg.CheckOn, ""), _
                                               chk001BRIVIVEL010F010.Checked = False)

                ''氏名
                .setValDa("@PATIENT_NM", nameHeadWildcard + txt004BRIVIVEL010F010.Text + nameTailWildcard, _
                                   String.IsNullOrEmpty(txt004BRIVIVEL010F010.Text))
                ' Same flag pattern as the number: CheckOn when checked, third argument true when
                ' unchecked.
                .setValDa("@PATIENT_NM_CHK", IIf(chk003BRIVIVEL010F010.Checked = True, Enum_CheckBox_Flg.CheckOn, ""), _
                                               chk003BRIVIVEL010F010.Checked = False)

                ''カナ
                .setValDa("@PATIENT_KNM", kanaHeadWildcard + txt007BRIVIVEL010F010.Text + kanaTailWildcard, _
                                   String.IsNullOrEmpty(txt007BRIVIVEL010F010.Text))
                .setValDa("@PATIENT_KNM_CHK", IIf(chk006BRIVIVEL010F010.Checked = True, Enum_CheckBox_Flg.CheckOn, ""), _
                                               chk006BRIVIVEL010F010.Checked = False)

                ''性別
                .setValDa("@GENDER_CD", cmb010BRIVIVEL010F010.Text, _
                                   String.IsNullOrEmpty(cmb010BRIVIVEL010F010.Text))
                .setValDa("@GENDER_CD_CHK", IIf(chk009BRIVIVEL010F010.Checked = True, Enum_CheckBox_Flg.CheckOn, ""), _
                                               chk009BRIVIVEL010F010.Checked = False)

                ''生年月日
                .setValDa("@BIRTH_DT", dte013BRIVIVEL010F010.DateValue, _
                                   dte013BRIVIVEL010F010.DateValue.Equals(Date.MinValue))
                .setValDa("@BIRTH_DT_CHK", IIf(chk012BRIVIVEL010F010.Checked = True, Enum_CheckBox_Flg.CheckOn, ""), _
                                               chk012BRIVIVEL010F010.Checked = False)

            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    '''　確定処理　選択されている行を戻り値として返す
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub UpdProc()
        ' A confirm that passes validation and has a current cell sets fret to OK, loads the
        ' record and ends the form. Otherwise the form stays open, unchanged.
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "確定処理 Start")
        Try

            ' When ValidateChildren fails, nothing happens, so fret and _PatientOneRec keep their
            ' values.
            If ValidateChildren() = True Then

                ''選択されている行が無ければエラー
                If dgv015BRIVIVEL010F010.CurrentCell Is Nothing = True OrElse _
                    dgv015BRIVIVEL010F010.CurrentCell.ColumnIndex < 0 OrElse _
                    dgv015BRIVIVEL010F010.CurrentCell.RowIndex < 0 Then
                    ''該当データは存在しません。
                    showMsg("E0005")
                    ''フォームの状態を変更せず、処理を終了
                    Exit Sub
                End If

                ' fret and the record are both set before EndProc ends the form, so FormClosing
                ' passes them to backForm.
                fret = frmBase.Enum_FormReturn.OK

                getReturnPatient()

                ''終了処理
                EndProc()

            End If

        Catch ex As Exception
            ' Rethrown to the handler or key method that called it, which reports it.
            Throw
        End Try

    End Sub

    ''' <summary>
    '''　検索処理 患者一覧を表示する
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub SearchProc()
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "患者検索処理 Start")
        Try

            ''妥当性チェック
            If ValidateChildren() = True Then

                ''マウスポインタの形状をビジー状態に設定
                Cursor.Current = Cursors.WaitCursor

                ' The count label is cleared first, so a failing query leaves it blank rather than
                ' showing the old count.
                lbl016BRIVIVEL010F010.Text = Nothing
                ' The BYOREKI_NO column is shown only when chk018 is checked, the same condition
                ' under which getPatient selects that column.
                c02015BRIVIVEL010F010.Visible = chk018BRIVIVEL010F010.Checked

                ''DataGridViewへのデータソース設定は、DataGridViewコントロールへのアクセス時よりも、
                ''それ自体が持つデータソースに触れる方が軽い処理である模様。
                dgv015BRIVIVEL010F010.DataSource = getPatient()
                ' The label shows the row count with thousands grouping: 1234 rows give "1,234",
                ' and an empty result gives 0.
                If DirectCast(dgv015BRIVIVEL010F010.DataSource, DataTable).Rows.Count = 0 Then
                    Me.lbl016BRIVIVEL010F010.Text = 0
                Else
                    Me.lbl016BRIVIVEL010F010.Text = DirectCast(dgv015BRIVIVEL010F010.DataSource, DataTable).Rows.Count.ToString("#,##0")
                End If

                ' The information message appears after the label is set, so "0" is already on
                ' screen.
                If DirectCast(dgv015BRIVIVEL010F010.DataSource, DataTable).Rows.Count = 0 Then
                    ''該当データは存在しません。
                    showMsg("I0001")
                End If

                ''一覧にフォーカスをセット
                dgv015BRIVIVEL010F010.Select()
                ''明示的にカレントセルを設定している。これを行わないとフォーカスはセットされる
                ''にもかかわらず、選択行が無いことになる（１行目をクリックしないと確定できない
                ''ことになってしまう）
                If dgv015BRIVIVEL010F010.Rows.Count > 0 Then
                    dgv015BRIVIVEL010F010.CurrentCell = dgv015BRIVIVEL010F010.Rows(0).Cells(0)
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Runs in Finally, so the busy cursor is reset even when getPatient throws.
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    '''　戻り値用患者情報を取得する
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub getReturnPatient()
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "戻り値用患者情報取得 Start")

        Dim datQUAVOTEC_BASICINFO_OneRec As datQUAVOTEC_BASICINFO_OneRec = Nothing
        Dim cliQUAVOTEC_BASICINFO As clsQUAVOTEC_BASICINFO = Nothing
        Try

            ' Repeats UpdProc's guard, so nothing is loaded and _PatientOneRec keeps its value
            ' when there is no current cell.
            If dgv015BRIVIVEL010F010.CurrentCell Is Nothing = True OrElse _
                dgv015BRIVIVEL010F010.CurrentCell.ColumnIndex < 0 OrElse _
                dgv015BRIVIVEL010F010.CurrentCell.RowIndex < 0 Then
                ''該当データは存在しません。
                ''確定以外のボタンを押下された場合か、データがない状態で確定ボタン押下
                Exit Sub
            End If

            cliQUAVOTEC_BASICINFO = New clsQUAVOTEC_BASICINFO

            ' Finds the grid column bound to PATIENT_NO by its DataPropertyName, so the lookup
            ' does not depend on column order. If no column is bound, nothing is loaded.
            For Each grdcol As DataGridViewColumn In dgv015BRIVIVEL010F010.Columns
                If grdcol.DataPropertyName = "PATIENT_NO" Then
                    ' Reads the number from the current row, which SearchProc sets to row 0 after
                    ' a search and which later clicks can change.
                    _PatientNo = CStr(dgv015BRIVIVEL010F010.Rows(dgv015BRIVIVEL010F010.CurrentRow.Index).Cells(grdcol.Index).Value)
                    _PatientOneRec.Key = _Para
                    ' Loads the full record by number. When Value is Nothing, the owner and name
                    ' controls are left as they were.
                    _PatientOneRec.Value = cliQUAVOTEC_BASICINFO.getPatientOneRec(_PatientNo)
                    If (_OwnerCtlObj Is Nothing = False AndAlso _PatientOneRec.Value Is Nothing = False) Then
                        _OwnerCtlObj.Text = DirectCast(_PatientOneRec.Value, datQUAVOTEC_BASICINFO_OneRec).PATIENT_NO
                    End If
                    If (_NameCtl Is Nothing = False AndAlso _PatientOneRec.Value Is Nothing = False) Then
                        _NameCtl.Text = DirectCast(_PatientOneRec.Value, datQUAVOTEC_BASICINFO_OneRec).PATIENT_NM
                    End If
                    ' Stops at the first matching column.
                    Exit For
                End If
            Next grdcol

        Catch ex As Exception
            Throw
        Finally
            cliQUAVOTEC_BASICINFO = Nothing

        End Try
    End Sub

    ''' <summary>
    '''　独自ソートキーをセット
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub setGridSortCriteria()
        ' Each key is a grid DataPropertyName, and its list gives the fields sorted in order, each
        ' starting as SortNone. PATIENT_NO is always added as the second key for ties, except on
        ' its own column.
        log(logLevel.NRM, System.Reflection.MethodBase.GetCurrentMethod.Name, "独自ソート条件作成 Start")
        Dim aryList As ArrayList
        Try

            aryList = New ArrayList
            aryList.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))

            cliGridSort.Add("PATIENT_NO", aryList)


            aryList = New ArrayList
            aryList.Add(New DictionaryEntry("BYOREKI_NO", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("BYOREKI_NO", aryList)

            aryList = New ArrayList
            aryList.Add(New DictionaryEntry("PATIENT_NM", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("PATIENT_NM", aryList)

            aryList = New ArrayList
            aryList.Add(New DictionaryEntry("PATIENT_KNM", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("PATIENT_KNM", aryList)

            aryList = New ArrayList
            aryList.Add(New DictionaryEntry("GENDER_CD", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))
            ' The gender name column sorts by GENDER_CD, the code, not by the displayed name.
            cliGridSort.Add("GENDER_NM", aryList)

            aryList = New ArrayList
            aryList.Add(New DictionaryEntry("BIRTH_DT", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))
            ' The birth-date text column sorts by the BIRTH_DT date, so era-formatted strings
            ' still sort by the actual date.
            cliGridSort.Add("BIRTH_DT_STR", aryList)

            aryList = New ArrayList
            aryList.Add(New DictionaryEntry("PREVIOUS1_NM", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("PREVIOUS1_NM", aryList)

            aryList = New ArrayList
            aryList.Add(New DictionaryEntry("PREVIOUS2_NM", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))
            cliGridSort.Add("PREVIOUS2_NM", aryList)

            aryList = New ArrayList
            aryList.Add(New DictionaryEntry("DEATH_LCT_CD", clsGridSort.Enum_SortType.SortNone))
            aryList.Add(New DictionaryEntry("PATIENT_NO", clsGridSort.Enum_SortType.SortNone))
            ' The death-location name column sorts by DEATH_LCT_CD.
            cliGridSort.Add("DEATH_LCT_RNM", aryList)


        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region
#Region "OverRideMethods"
    ''' <summary>
    '''　Fukmethod仮想メソッド（Ｆ７キーをオーバーライド）
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function F7KeyProc() As Boolean
        ' Runs the base F7 handling and then confirms. Returning True means every press is treated
        ' as handled.
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ７キー押下" + " Start")
        Try
            MyBase.F7KeyProc()
            ''確定処理
            UpdProc()
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    '''　Fukmethod仮想メソッド（Ｆ１２キーをオーバーライド）
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function F12KeyProc() As Boolean
        ' Runs the base F12 handling and then ends the form without confirming.
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ１２キー押下" + " Start")
        Try
            MyBase.F12KeyProc()
            ''終了処理
            EndProc()
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function
    ''' <summary>
    '''　Fukmethod仮想メソッド（Ｆ１１キーをオーバーライド）
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function F11KeyProc() As Boolean
        ' Runs the base F11 handling and then searches, like the search button.
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "Ｆ１１キー押下" + " Start")
        Try
            MyBase.F11KeyProc()
            ''検索処理
            SearchProc()
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    '''　Entermethod仮想メソッド（ＥＮＴＥＲキーをオーバーライド）
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function EnterProc() As Boolean
        ' Enter confirms only when the grid is the active control and has a current cell.
        ' Otherwise the base class handles the key.
        log(logLevel.DBG, System.Reflection.MethodBase.GetCurrentMethod.Name, "ＥＮＴＥＲキー押下" + " Start")
        Try

            If Me.ActiveControl.Name = dgv015BRIVIVEL010F010.Name Then

                ''選択されている行が無ければ基底クラスへ
                If dgv015BRIVIVEL010F010.CurrentCell Is Nothing = True OrElse _
                    dgv015BRIVIVEL010F010.CurrentCell.ColumnIndex < 0 OrElse _
                    dgv015BRIVIVEL010F010.CurrentCell.RowIndex < 0 Then
                    ' When the grid has no current cell, for example after an empty search, the
                    ' base class handles Enter instead of UpdProc's error message.
                    Return MyBase.EnterProc()
                End If

                ''確定処理
                UpdProc()
                ' True is returned after UpdProc, whether or not validation let the confirm go
                ' through.
                Return True

            Else
                ''フォーカス位置がグリッドでない場合は基底クラスへ
                Return MyBase.EnterProc()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

End Class
