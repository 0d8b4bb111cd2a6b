' Declares the field layer of LSR010F080, a designer-generated form class derived from LSR000F020,
' without any methods: DataGridView column fields, string constants holding grid column names,
' header and title texts, helper-class references, child-form references and per-instance state.
' Many CST_CLM_ constants hold exactly the name of a column field declared here, e.g.
' CST_CLM_BACK_DT is "c70001LSR010F080", the field c70001LSR010F080. Code that looks a column up
' by string and code that uses the field reach the same column only while both spellings agree, so
' renaming either one means editing the other. The option lines make every declaration and
' conversion in the class explicit.
Option Strict On
Option Explicit On
Option Infer Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LSR010F080
    Inherits LSR000F020

    ''' <summary>
    ''' Designer-style container field; as declared it stays Nothing until code assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every column field below is WithEvents, so event handlers can bind to it with a Handles
    ''' clause; its name is the text that the matching CST_CLM_ constant carries, e.g.
    ''' ca9001LSR010F080 is CST_CLM_APPOINTMENT_DT.
    ''' </summary>
    Friend WithEvents ca9001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb0001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' c68001, c69001 and c70001 are the columns named by CST_CLM_EXPECTBACK_DT,
    ''' CST_CLM_URGEDBACK_DT and CST_CLM_BACK_DT, so those dates sit in text-box columns, not in a
    ''' date-specific column type.
    ''' </summary>
    Friend WithEvents c68001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c69001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c70001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check-box column, named by CST_CLM_SUBLETTINGBACK_FLG, so its cells hold check states
    ''' rather than free text; changing its type would change what the cell values are.
    ''' </summary>
    Friend WithEvents cb2001LSR010F080 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' c71001 to c93001 run in step with the CST_CLM_BORROWER_, TAKER_, LENDCLERK_, PERSONOFBACK_
    ''' and BACKCLERK_ constants, one field per constant.
    ''' </summary>
    Friend WithEvents c71001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c72001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c73001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c74001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c75001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c76001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c77001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c78001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c79001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c80001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c81001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c82001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c83001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c84001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c85001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c86001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c87001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c88001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c89001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c90001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c91001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c92001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c93001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c94001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c95001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c96001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c97001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c98001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c99001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca0001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca1001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca2001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca3001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ca4001 and ca5001 are check-box columns named by CST_CLM_LCHK1 and CST_CLM_LCHK2; ca6001
    ''' below is the remarks column named by CST_CLM_LENDREMARKS.
    ''' </summary>
    Friend WithEvents ca4001LSR010F080 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ca5001LSR010F080 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ca6001LSR010F080 As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "clm名定義"        '//コントロール名

    '//タイトル用定数(LTM_MNGITEM_PATTERN)
    Public Const CST_CLM_DIV1_CD As String = "c17001LSR010F080"                 '区分１コード
    Public Const CST_CLM_DIV1_NM As String = "c18001LSR010F080"                 '区分１名称
    Public Const CST_CLM_DIV1_RNM As String = "c19001LSR010F080"                '区分１略称
    Public Const CST_CLM_DIV1_DSP As String = "c20001LSR010F080"                '区分１表示順
    Public Const CST_CLM_DIV2_CD As String = "c21001LSR010F080"                 '区分２コード
    Public Const CST_CLM_DIV2_NM As String = "c22001LSR010F080"                 '区分２名称
    Public Const CST_CLM_DIV2_RNM As String = "c23001LSR010F080"                '区分２略称
    Public Const CST_CLM_DIV2_DSP As String = "c24001LSR010F080"                '区分２表示順
    Public Const CST_CLM_DATE1 As String = "c25001LSR010F080"                   '日付１
    Public Const CST_CLM_DATE2 As String = "c26001LSR010F080"                   '日付２
    ''' <summary>
    ''' Master-combo items take four columns each, code, name, short name and display order, with
    ''' consecutive numbers: MCMB1 uses c43001 to c46001, MCMB2 uses c47001 to c50001.
    ''' </summary>
    Public Const CST_CLM_MCMB1_CD As String = "c43001LSR010F080"                '管理物マスタコンボ１コード
    Public Const CST_CLM_MCMB1_NM As String = "c44001LSR010F080"                '管理物マスタコンボ１名称
    Public Const CST_CLM_MCMB1_RNM As String = "c45001LSR010F080"               '管理物マスタコンボ１略称
    Public Const CST_CLM_MCMB1_DSP As String = "c46001LSR010F080"               '管理物マスタコンボ１表示順
    Public Const CST_CLM_MCMB2_CD As String = "c47001LSR010F080"                '管理物マスタコンボ２コード
    Public Const CST_CLM_MCMB2_NM As String = "c48001LSR010F080"                '管理物マスタコンボ２名称
    Public Const CST_CLM_MCMB2_RNM As String = "c49001LSR010F080"               '管理物マスタコンボ２略称
    Public Const CST_CLM_MCMB2_DSP As String = "c50001LSR010F080"               '管理物マスタコンボ２表示順
    Public Const CST_CLM_MTEXT1 As String = "c51001LSR010F080"                 '管理物テキスト１
    Public Const CST_CLM_MTEXT2 As String = "c52001LSR010F080"                 '管理物テキスト２
    Public Const CST_CLM_MCHK1 As String = "c53001LSR010F080"                  '管理物チェック①
    Public Const CST_CLM_MCHK2 As String = "c54001LSR010F080"                  '管理物チェック②
    Public Const CST_CLM_MCHK3 As String = "c55001LSR010F080"                  '管理物チェック③
    Public Const CST_CLM_MCHK4 As String = "c56001LSR010F080"                  '管理物チェック④
    ''' <summary>
    ''' Same four-column layout for the lend-side combos: LCMB1 spans c94001 to c97001 and LCMB2
    ''' spans c98001 to ca1001, each backed by a column field declared above.
    ''' </summary>
    Public Const CST_CLM_LCMB1_CD As String = "c94001LSR010F080"               '貸出物マスタコンボ１コード
    Public Const CST_CLM_LCMB1_NM As String = "c95001LSR010F080"               '貸出物マスタコンボ１名称
    Public Const CST_CLM_LCMB1_RNM As String = "c96001LSR010F080"              '貸出物マスタコンボ１略称
    Public Const CST_CLM_LCMB1_DSP As String = "c97001LSR010F080"              '貸出物マスタコンボ１表示順
    Public Const CST_CLM_LCMB2_CD As String = "c98001LSR010F080"               '貸出物マスタコンボ２コード
    Public Const CST_CLM_LCMB2_NM As String = "c99001LSR010F080"               '貸出物マスタコンボ２名称
    Public Const CST_CLM_LCMB2_RNM As String = "ca0001LSR010F080"              '貸出物マスタコンボ２略称
    Public Const CST_CLM_LCMB2_DSP As String = "ca1001LSR010F080"              '貸出物マスタコンボ２表示順
    Public Const CST_CLM_LTEXT1 As String = "ca2001LSR010F080"                '貸出物テキスト１
    Public Const CST_CLM_LTEXT2 As String = "ca3001LSR010F080"                 '貸出物テキスト２
    Public Const CST_CLM_LCHK1 As String = "ca4001LSR010F080"                  '貸出物チェック①
    Public Const CST_CLM_LCHK2 As String = "ca5001LSR010F080"                  '貸出物チェック②
    ''' <summary>
    ''' CST_CLM_BYOREKI and CST_CLM_MTEXT3 fall outside the numeric order of the names around them;
    ''' lookups go by the string value, so their position here does not matter.
    ''' </summary>
    Public Const CST_CLM_BYOREKI As String = "c03001LSR010F080"                 '物番号
    Public Const CST_CLM_MTEXT3 As String = "c57001LSR010F080"                 '管理物テキスト３

    'データ貸出管理用定数
    Public Const CST_CLM_DOCTOR_CD As String = "c40001LSR010F080"                   '記録者コード
    Public Const CST_CLM_DOCTOR_NM As String = "c41001LSR010F080"                   '記録者名称
    ''' <summary>
    ''' Holds the same string as CST_CLM_DOCTOR_DSP further down, so both constants address one
    ''' column.
    ''' </summary>
    Public Const CST_CLM_DOCTOR_DSPORDER As String = "c42001LSR010F080"             '記録者表示順

    '//非表示
    Private Const CST_CLM_SELECTED As String = "c01001LSR010F080"         '選択
    Private Const CST_CLM_PATIENT_NO As String = "c02001LSR010F080"       '患者ID
    Private Const CST_CLM_MNGSTATUS_CD As String = "c32001LSR010F080"          '管理状態コード
    Private Const CST_CLM_MNGSTATUS_NM As String = "c33001LSR010F080"          '管理状態名称
    Private Const CST_CLM_MNGSTATUS_RNM As String = "c34001LSR010F080"         '管理状態略称
    Private Const CST_CLM_MNGSTATUS_DSPORDER As String = "c35001LSR010F080"    '管理状態表示順
    Private Const CST_CLM_SLIP_CD As String = "c58001LSR010F080"               '伝票コード
    Private Const CST_CLM_LENDAIM_CD As String = "c59001LSR010F080"            '貸出目的コード
    Private Const CST_CLM_LENDAIM_NM As String = "c60001LSR010F080"            '貸出目的名称
    Private Const CST_CLM_LENDAIM_RNM As String = "c61001LSR010F080"           '貸出目的略称
    Private Const CST_CLM_LENDAIM_DSP As String = "c62001LSR010F080"           '貸出目的表示順
    ''' <summary>
    ''' The lend-location group has code, name and display-order columns, with no short-name column.
    ''' </summary>
    Private Const CST_CLM_LENDLCT_CD As String = "c63001LSR010F080"            '貸出場所コード
    Private Const CST_CLM_LENDLCT_NM As String = "c64001LSR010F080"            '貸出場所名称
    Private Const CST_CLM_LENDLCT_DSP As String = "c66001LSR010F080"           '貸出場所表示順
    Private Const CST_CLM_ISSUE_DT As String = "c67001LSR010F080"              '発行日時
    ''' <summary>
    ''' c68001 to c70001 name the text-box column fields declared at the top of the class.
    ''' </summary>
    Private Const CST_CLM_EXPECTBACK_DT As String = "c68001LSR010F080"         '返却予定日
    Private Const CST_CLM_URGEDBACK_DT As String = "c69001LSR010F080"          '督促済日
    Private Const CST_CLM_BACK_DT As String = "c70001LSR010F080"               '返却日
    Private Const CST_CLM_BORROWER_DIV_CD As String = "c71001LSR010F080"       '借用者区分コード
    Private Const CST_CLM_BORROWER_DIV_NM As String = "c72001LSR010F080"       '借用者区分名称
    Private Const CST_CLM_BORROWER_DIV_RNM As String = "c73001LSR010F080"      '借用者区分略称
    Private Const CST_CLM_BORROWER_DIV_DSP As String = "c74001LSR010F080"      '借用者区分表示順
    Private Const CST_CLM_BORROWER_CD As String = "c75001LSR010F080"           '借用者コード
    Private Const CST_CLM_BORROWER_NM As String = "c76001LSR010F080"           '借用者名
    Private Const CST_CLM_BORROWER_DSP As String = "c77001LSR010F080"          '借用者表示順
    Private Const CST_CLM_TAKER_DIV_CD As String = "c78001LSR010F080"          '渡し先区分コード
    Private Const CST_CLM_TAKER_DIV_NM As String = "c79001LSR010F080"          '渡し先区分名称
    Private Const CST_CLM_TAKER_DIV_RNM As String = "c80001LSR010F080"         '渡し先区分略称
    Private Const CST_CLM_TAKER_DIV_DSP As String = "c81001LSR010F080"         '渡し先区分表示順
    Private Const CST_CLM_TAKER_CD As String = "c82001LSR010F080"              '渡し先コード
    Private Const CST_CLM_TAKER_NM As String = "c83001LSR010F080"              '渡し先名
    Private Const CST_CLM_TAKER_DSP As String = "c84001LSR010F080"             '渡し先表示順
    Private Const CST_CLM_LENDCLERK_CD As String = "c85001LSR010F080"          '貸出担当者コード
    Private Const CST_CLM_LENDCLERK_NM As String = "c86001LSR010F080"          '貸出担当者名
    Private Const CST_CLM_LENDCLERK_DSP As String = "c87001LSR010F080"         '貸出担当者表示順
    Private Const CST_CLM_PERSONOFBACK_CD As String = "c88001LSR010F080"       '返却者コード
    Private Const CST_CLM_PERSONOFBACK_NM As String = "c89001LSR010F080"       '返却者名
    Private Const CST_CLM_PERSONOFBACK_DSP As String = "c90001LSR010F080"      '返却者者表示順
    Private Const CST_CLM_BACKCLERK_CD As String = "c91001LSR010F080"          '返却担当者コード
    Private Const CST_CLM_BACKCLERK_NM As String = "c92001LSR010F080"          '返却担当者名
    Private Const CST_CLM_BACKCLERK_DSP As String = "c93001LSR010F080"         '返却担当者者表示順
    Private Const CST_CLM_LENDREMARKS As String = "ca6001LSR010F080"           '備考

    ''' <summary>
    ''' Display-order columns kept out of view, one each for managed item, recipient, keeping
    ''' location and recorder.
    ''' </summary>
    Private Const CST_CLM_MNGITEM_DSP As String = "c16001LSR010F080"             '管理物表示順(非表示)
    Private Const CST_CLM_RECIPIENT_DSP As String = "c31001LSR010F080"           '保管者表示順(非表示)
    Private Const CST_CLM_MNGITEMKEEPLCT_DSP As String = "c39001LSR010F080"      '保管場所表示順(非表示)
    ''' <summary>
    ''' Same value as CST_CLM_DOCTOR_DSPORDER, so either name reaches the same column.
    ''' </summary>
    Private Const CST_CLM_DOCTOR_DSP As String = "c42001LSR010F080"              '記録者表示順(非表示)

    ''' <summary>
    ''' Appointment date and time are the first two column fields declared in this class, ca9001 and
    ''' cb0001.
    ''' </summary>
    Private Const CST_CLM_APPOINTMENT_DT As String = "ca9001LSR010F080"         '約束予定日
    Private Const CST_CLM_APPOINTMENT_TIME As String = "cb0001LSR010F080"       '時間

    ''' <summary>
    ''' The two flags sit side by side; cb2001 is declared above as a check-box column.
    ''' </summary>
    Private Const CST_CLM_SUBLETTING_FLG As String = "cb1001LSR010F080"         '又貸フラグ
    Private Const CST_CLM_SUBLETTINGBACK_FLG As String = "cb2001LSR010F080"     '又貸返却フラグ

    ''' <summary>
    ''' The CST_SHOW_ strings equal the class names of the forms held in fBRIVIVEL040F010, fBRIVIVEL020F010,
    ''' fLSR010F090 and fLMN010F060. Renaming one of those form classes does not update these
    ''' strings.
    ''' </summary>
    Private Const CST_SHOW_BRIVIVEL040F010 As String = "BRIVIVEL040F010"                   '表示モード
    Private Const CST_SHOW_BRIVIVEL020F010 As String = "BRIVIVEL020F010"                   '表示モード
    Private Const CST_SHOW_LSR010F090 As String = "LSR010F090"                   '表示モード
    Private Const CST_SHOW_LMN010F060 As String = "LMN010F060"                   '表示モード
#End Region
#Region "タイトル用定数"

    ''' <summary>
    ''' Shared header texts for the code, name and display-order parts of a grouped column.
    ''' </summary>
    Private Const CST_HEDDER_CD As String = "コード"
    Private Const CST_TOOL_NM As String = "名称"
    Private Const CST_HEDDER_DSP As String = "順"
    Private Const CST_TOOL_DSP As String = "表示順"
    ''' <summary>
    ''' Each item has an RTITLE text and a TITLE text. For DIV1, DIV2, DATE1, DATE2 and BYOREKI the
    ''' two are identical. For the combo, text and check items the TITLE adds a prefix:
    ''' CST_RTITLE_MCHK1 is "①", while CST_TITLE_MCHK1 is "管理物チェック①".
    ''' </summary>
    Private Const CST_RTITLE_DIV1 As String = "区分１"
    Private Const CST_RTITLE_DIV2 As String = "区分２"
    Private Const CST_RTITLE_DATE1 As String = "日付１"
    Private Const CST_RTITLE_DATE2 As String = "日付２"
    Private Const CST_RTITLE_MCMB1 As String = "コンボ１"
    Private Const CST_RTITLE_MCMB2 As String = "コンボ２"
    Private Const CST_RTITLE_MTXT1 As String = "テキスト１"
    Private Const CST_RTITLE_MTXT2 As String = "テキスト２"
    Private Const CST_RTITLE_MCHK1 As String = "①"
    Private Const CST_RTITLE_MCHK2 As String = "②"
    Private Const CST_RTITLE_MCHK3 As String = "③"
    Private Const CST_RTITLE_MCHK4 As String = "④"
    Private Const CST_RTITLE_MTXT3 As String = "テキスト３"
    Private Const CST_RTITLE_BYOREKI As String = "物番号"
    Private Const CST_TITLE_DIV1 As String = "区分１"
    Private Const CST_TITLE_DIV2 As String = "区分２"
    Private Const CST_TITLE_DATE1 As String = "日付１"
    Private Const CST_TITLE_DATE2 As String = "日付２"
    ''' <summary>
    ''' Combo and text titles carry the 管理物 prefix that their RTITLE counterparts lack, e.g. "コンボ１"
    ''' becomes "管理物コンボ１".
    ''' </summary>
    Private Const CST_TITLE_MCMB1 As String = "管理物コンボ１"
    Private Const CST_TITLE_MCMB2 As String = "管理物コンボ２"
    Private Const CST_TITLE_MTXT1 As String = "管理物テキスト１"
    Private Const CST_TITLE_MTXT2 As String = "管理物テキスト２"
    Private Const CST_TITLE_MCHK1 As String = "管理物チェック①"
    Private Const CST_TITLE_MCHK2 As String = "管理物チェック②"
    Private Const CST_TITLE_MCHK3 As String = "管理物チェック③"
    Private Const CST_TITLE_MCHK4 As String = "管理物チェック④"
    Private Const CST_TITLE_MTXT3 As String = "管理物テキスト３"
    Private Const CST_TITLE_BYOREKI As String = "物番号"


#End Region

#Region "アラート定数定義"

#End Region

    'クラス
    Private cliXTM_ITMSEL_LIST As BRIVIVEL.clsXTM_ITMSEL_LIST            'クラス変数 セレクトリストクラス
    Private cliXTM_GENDER As BRIVIVEL.clsXTM_GENDER                      'クラス 設定項目マスタ
    Private cliLTI_MNGITEMINFO As BRIVIVEL.clsLTI_MNGITEMINFO            'クラス 管理物情報
    Private cliGridSort As BRIVIVEL.clsGridSort                          'クラス変数　（グリッドソート）
    Private cliCom As BRIVIVEL.clsCom                                    'クラス変数 （汎用クラス）

    ''' <summary>
    ''' ArrayList holds its elements as Object, so with Option Strict On each element read from it
    ''' needs an explicit cast to its real type.
    ''' </summary>
    Private arXTM_ITEMLIST As System.Collections.ArrayList        '使用中のアイテム ArrayList
    Private arXTM_SELECTLIST As System.Collections.ArrayList      'ユーザマスタの追加、削除などの操作で更新されたArrayList
    ''' <summary>
    ''' A single free-item record object rather than a list; it stays Nothing until assigned.
    ''' </summary>
    Private datLTM_FREEITEM As BRIVIVEL.datLTM_LENDFREEITEMOneRec      'フリー項目情報クラス

    ''' <summary>
    ''' Typed as the TELREMEX.frmBase base form, which is also where the return-status enum for
    ''' pReturnValue is declared.
    ''' </summary>
    Private mFrm As TELREMEX.frmBase

    ''' <summary>
    ''' Child-form references, Nothing until created. The CST_SHOW_ constants above carry these four
    ''' class names as strings.
    ''' </summary>
    Private fLSR010F090 As LSR010F090
    Private fLMN010F060 As LMN.LMN010F060
    Private fBRIVIVEL040F010 As BRIVIVEL.BRIVIVEL040F010
    Private fBRIVIVEL020F010 As BRIVIVEL.BRIVIVEL020F010

    ''' <summary>
    ''' Color is a structure, so both fields start as Color.Empty until a value is stored.
    ''' </summary>
    Private colorBack As Color
    Private colorFore As Color
    ''' <summary>
    ''' Holds the enum's zero value until assigned.
    ''' </summary>
    Private pValueSearchMode As Enum_LSR010F080_SearchMode
    ''' <summary>
    ''' pShownValue fields and pSelValue fields are separate strings for patient number and item;
    ''' each starts as Nothing, so reading them before assignment gives Nothing rather than an empty
    ''' string.
    ''' </summary>
    Private pShownValuePatientNo As String
    Private pShownValueMngitem As String
    Private pSelValuePatientNo As String
    Private pSelValueMngCd As String
    ''' <summary>
    ''' Typed with the show-mode enum nested in LMN.LMN010F060, the same class that fLMN010F060
    ''' refers to.
    ''' </summary>
    Private pShownValueFuncMode As LMN.LMN010F060.Enum_ShowMode

    Private pReturnValue As TELREMEX.frmBase.Enum_FormReturn                      '画面を閉じる時に返却するステータス

    '社則FLG
End Class
