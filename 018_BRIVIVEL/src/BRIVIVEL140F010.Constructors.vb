' Sets up a search form. The constructors store the caller's arguments in fields and choose one of
' four search modes: extraction, addition, normal or kanji search. The Load handler reads that
' mode later, so it must be set first. Load creates the helper objects and loads three data sets,
' using a query chosen from the gender text. In extraction mode it then runs the start-status
' check and may close the form early. Otherwise it sets up the grids, combo boxes, tab, matching
' mode and default radio buttons. Any exception during Load is reported, and the form is ended.
Option Explicit On
Option Infer Off

''' <summary>
''' 手術名検索画面クラス
''' </summary>
Partial Public Class BRIVIVEL140F010
    Inherits BRIVIVEL000F010

#Region "Private定数宣言"

    '選択条件
    ' デジタル関連コード

#End Region

#Region "Private変数定義"
    '排他モードの制御用変数
    Private pbExclusive As Boolean = True
    ''' <summary>
    ''' Sixteen column names, kept in a fixed order.
    ''' </summary>
    Private csvItemCommon As String() = New String() {"MNG_DIV", "MNG_NO", "ICD9CM1_CD", "OPE_KANJI", "OPE_KNM", _
                                                      "L_GRP_CD", "M_GRP_CD", "DIGS3_GRP_CD", "RECEIPT_CD", "K_CD", _
                                                      "NONDSP_FLG", "DSP_GRP1_FLG", "DSP_GRP2_FLG", "DSP_GRP3_FLG", "DSP_GRP4_FLG", _
                                                      "DSP_GRP5_FLG"}

    '呼び元フォームコントロール
    Private iGender As Integer = 0

    '検索実行によるフォームクローズの為の変数
    Private fret As TELREMEX.frmBase.Enum_FormReturn = TELREMEX.frmBase.Enum_FormReturn.NONE

    '' 各種クラス


    Private Shown_Flg As Boolean = False
    Private pbGrpSelected As Boolean = False

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ(抽出モード)
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Extraction mode clears both overwrite options and leaves the owner control and gender
        ' unset, so Load takes its no-gender query branch.
        _PJapanese = Nothing
        _PPoint_code = Nothing
        SearchMode = Enum_Mode.EXTRACTION
    End Sub

    ''' <summary>
    ''' コンストラクタ(新規追加モード)
    ''' </summary>
    Public Sub New(ownerctl As String, PGender As String)
        InitializeComponent()
        ' Addition mode stores only the owner control and gender; the two overwrite options are
        ' not set here.
        _OwnerCtl = ownerctl
        _PGender = PGender
        SearchMode = Enum_Mode.ADDITION
    End Sub

    ''' <summary>
    ''' コンストラクタ(通常モード)
    ''' </summary>
    Public Sub New(ownerctl As String, PJapanese_OverWrite As TELREMEX.clsConst.Enum_OverWrite, PPoint_code_OverWrite As TELREMEX.clsConst.Enum_OverWrite, PGender As String)
        InitializeComponent()
        _OwnerCtl = ownerctl
        _PGender = PGender
        _PJapanese = PJapanese_OverWrite
        _PPoint_code = PPoint_code_OverWrite
        SearchMode = Enum_Mode.NORMAL
    End Sub

    ''' <summary>
    ''' コンストラクタ(通常モード)
    ''' </summary>
    Public Sub New(ownerctl As String, PJapanese_OverWrite As TELREMEX.clsConst.Enum_OverWrite, PPoint_code_OverWrite As TELREMEX.clsConst.Enum_OverWrite, PGender As String, PIcd9 As String)
        InitializeComponent()
        ' Sets the same fields and mode as the four-argument normal constructor.
        _OwnerCtl = ownerctl
        _PGender = PGender
        _PJapanese = PJapanese_OverWrite
        _PPoint_code = PPoint_code_OverWrite
        SearchMode = Enum_Mode.NORMAL
    End Sub

    ''' <summary>
    ''' コンストラクタ(手術名(漢字)指定時は漢字検索モード)
    ''' </summary>
    Public Sub New(ownerctl As String, PJapanese_OverWrite As TELREMEX.clsConst.Enum_OverWrite, PPoint_code_OverWrite As TELREMEX.clsConst.Enum_OverWrite, PGender As String, PIcd9 As String, POpe_kanji As String)
        InitializeComponent()
        _POpe_kanji = POpe_kanji
        _OwnerCtl = ownerctl
        _PGender = PGender
        _PJapanese = PJapanese_OverWrite
        _PPoint_code = PPoint_code_OverWrite
        ' For example, a Nothing or "" kanji name gives NORMAL, and any non-empty text such as a
        ' single character gives KANZI_SEARCH.
        If String.IsNullOrEmpty(_POpe_kanji) Then
            SearchMode = Enum_Mode.NORMAL
        Else
            SearchMode = Enum_Mode.KANZI_SEARCH
        End If
    End Sub
#End Region

    '' 	◆初期表示処理[BRIVIVEL140F010_Load]

#Region "アプリケーションイベント"
    ''' <summary>
    ''' フォーム起動時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub BRIVIVEL140F010_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Debug-level start marker for the initial display.
        log(TELREMEX.clsSysMst.logLevel.DBG, "BRIVIVEL140F010_Load", "手術名検索画面＿初期表示 Start")

        Try
            'ダブルクリックでデータ取得する為の手術コードをキーにした手術レコードを取得し
            cliCom = New clsCom
            cliGridSort = New clsGridSort
            cliGridStyle = New clsGridStyle
            _MTM_OPE_NMOneRec = New DictionaryEntry

            ' The owner control's name becomes the key of the single-record entry; its value is
            ' not filled in here.
            _MTM_OPE_NMOneRec.Key = _OwnerCtl

            cliBmp = New TELREMEX.clsBmp
            Returnsar = New ArrayList


            ' 親フォームのハンドル取得
            OwnerForm = DirectCast(Owner, TELREMEX.frmBase)

            ' The query is chosen from the gender text. "1" and "2" use the gender query. Empty
            ' text, "0", "3" or non-numeric text such as "M" use the all-records query.
            If String.IsNullOrEmpty(_PGender) Then
                '引数がない場合
                DataMTM_OPE_NM = getMTM_OPE_NM_ALL()
            Else
                '引数があり数値型にキャスト出来た場合
                If Integer.TryParse(_PGender, iGender) Then
                    '引数の性別コードにより検索方法を選択
                    '病名に対して性別による検索を行う事がない為、何であっても性別なしでの検索結果で問題なし
                    '表示がすべてになっていればその時にXSD200の検索結果が反映されると考えていい
                    Select Case iGender
                        Case 1
                            '男
                            DataMTM_OPE_NM = getMTM_OPE_NM_ALL_GE()
                        Case 2
                            '女
                            DataMTM_OPE_NM = getMTM_OPE_NM_ALL_GE()
                        Case Else
                            '上記以外の場合性別なしでの検索
                            DataMTM_OPE_NM = getMTM_OPE_NM_ALL()
                    End Select
                Else
                    DataMTM_OPE_NM = getMTM_OPE_NM_ALL()
                End If
            End If
            ' The group data and display-item data are loaded whatever the gender branch was.
            DataMTM_OPE_NM_M_GRP = getMTM_OPE_MGRP()
            DataMTM_OPE_NM_DIV_DSP_ITM = getMTM_OPE_NM_DIV_DSP_ITM()

            '********************************************************
            '抽出モードの場合検索処理起動
            '********************************************************
            If SearchMode = Enum_Mode.EXTRACTION Then
                '処理結果がエラーの場合
                If setStartStatus(True) = False Then
                    ' A False start status in extraction mode ends the form and returns before any
                    ' control setup runs.
                    EndProc()
                    '終了
                    Return
                End If
                '排他解除
                pbExclusive = False

            End If
            ' The block body is empty, so this line only refreshes iGender; TryParse sets it to 0
            ' when the text is not numeric.
            If Integer.TryParse(_PGender, iGender) Then
                '列名は大分類、中分類、小分類、改定する場合必要な列を追加する事
            End If

            ' Both button images come from the shared bitmap helper created above.
            btn005BRIVIVEL140F010.Image = cliBmp.getBmp(TELREMEX.clsBmp.Enum_BmpType.PrintPreview)
            btn006BRIVIVEL140F010.Image = cliBmp.getBmp(TELREMEX.clsBmp.Enum_BmpType.Print)

            '各グリッドの行の高さを設定
            cliGridStyle.setGridHeight(dgv037BRIVIVEL140F010)    ' 登録項目グリッド
            ' Every one of the three grids gets the same row height from the style helper.
            cliGridStyle.setGridHeight(dgv038BRIVIVEL140F010)    ' 逆検索用グリッド
            cliGridStyle.setGridHeight(dgv051BRIVIVEL140F010)    ' 検索結果一覧グリッド

            ' Both combo boxes are bound to the same overwrite-option source.
            cmb002BRIVIVEL140F010.DataSource = TELREMEX.clsConst.getOverWrite
            cmb004BRIVIVEL140F010.DataSource = TELREMEX.clsConst.getOverWrite

            ' With auto-generation off, only the columns already defined on the results grid
            ' appear when data is bound.
            dgv051BRIVIVEL140F010.AutoGenerateColumns = False    ' 列を自動生成しない

            ' 先頭のタブを選択
            tab020BRIVIVEL140F010.SelectedIndex = 0

            ' 検索キャラクターの初期化
            lik034BRIVIVEL140F010.MatchingCriteria = TELREMEX.BT_Like.Enum_MatchingCriteria.ExactMatch

            'CHG 2012/03/14 Ⅰ法へ改修 SYS-010) -----START-----
            rdo023BRIVIVEL140F010.Checked = True
            'CHG 2012/03/14 Ⅰ法へ改修 SYS-010) -----E N D-----
            rdo012BRIVIVEL140F010.Checked = True

            ' These radio buttons are checked as the default search options on every load.
            rdo041BRIVIVEL140F010.Checked = True
            rdo047BRIVIVEL140F010.Checked = True


        Catch ex As Exception
            '' 例外処理
            ErrorProc(ex, True)
            ' On failure, the owner form is told to cancel only when the form was not opened in
            ' extraction mode; the form is ended in every mode.
            If SearchMode <> Enum_Mode.EXTRACTION Then
                OwnerForm.setCancelFlg(True)
            End If
            EndProc()
        End Try
    End Sub

#End Region

End Class
