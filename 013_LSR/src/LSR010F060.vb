' Declares the state of a Windows Forms screen derived from LSR000F020. It holds the grid columns
' it binds as WithEvents fields, string constants naming those columns, header and caption text,
' references to the child forms it can open, per-column display flags, and the values it passes
' back to its caller. The class is Partial and marked DesignerGenerated, so these members join the
' other parts of LSR010F060 at compile time and share one instance state. Column constants hold
' strings spelled like declared column fields. For example, CST_CLM_EXPECTBACK_DT is
' "c69001LSR010F060", the name of the field of that spelling, so grid code can address a column by
' string.
Option Explicit On 

Imports BRIVIVEL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class LSR010F060
    Inherits LSR000F020

    'Component Designer で必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these column fields reachable anywhere in the assembly, and WithEvents lets
    ''' Handles clauses attach to their events. This one is the column spelled by
    ''' CST_CLM_APPOINTMENT_DT.
    ''' </summary>
    Friend WithEvents ca9001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check-box column, as CST_CLM_SUBLETTING_FLG expects, so its cells hold check values rather
    ''' than text. The next field, cb0001, is the column named by CST_CLM_APPOINTMENT_TIME.
    ''' </summary>
    Friend WithEvents cb1001LSR010F060 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cb0001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c69001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' c69001, c70001 and c71001 are the columns spelled by CST_CLM_EXPECTBACK_DT,
    ''' CST_CLM_URGEDBACK_DT and CST_CLM_BACK_DT.
    ''' </summary>
    Friend WithEvents c70001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c71001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check-box column for CST_CLM_SUBLETTINGBACK_FLG, declared among the c7x text columns, so
    ''' field order here does not follow the numeric part of the names.
    ''' </summary>
    Friend WithEvents cb2001LSR010F060 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' c72001 to c78001 carry the borrower group: division code, name, short name and order, then
    ''' borrower code, name and order. The same seven-column pattern repeats for the taker group
    ''' from c79001 to c85001.
    ''' </summary>
    Friend WithEvents c72001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c73001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c74001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c75001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c76001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c77001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c78001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c79001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c80001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c81001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c82001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c83001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' c86001 onward are code, name and order triples for the lending clerk, the returning person
    ''' and the return clerk, with no short-name column.
    ''' </summary>
    Friend WithEvents c84001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c85001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c86001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c87001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c88001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c89001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c90001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c91001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c92001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c93001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c94001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' c95001 to ca2001 are the two four-column lend combo groups, and ca3001 and ca4001 are the
    ''' two lend text columns, matching the CST_CLM_LCMB and CST_CLM_LTEXT constants.
    ''' </summary>
    Friend WithEvents c95001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c96001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c97001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c98001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c99001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca0001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca1001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca2001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca3001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ca4001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' ca5001 and ca6001 are check-box columns because they back CST_CLM_LCHK1 and CST_CLM_LCHK2.
    ''' </summary>
    Friend WithEvents ca5001LSR010F060 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ca6001LSR010F060 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' The remarks column named by CST_CLM_LENDREMARKS.
    ''' </summary>
    Friend WithEvents ca7001LSR010F060 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Public Const lets other classes read these names as LSR010F060.CST_CLM_..., and the literal
    ''' is compiled into each referencing site. Each CD, NM, RNM and DSP group names the code, name,
    ''' short name and display-order columns of one selectable item.
    ''' </summary>
    Public Const CST_CLM_DIV1_CD As String = "c17001LSR010F060"             '管理物コード(区分１)    
    Public Const CST_CLM_DIV1_NM As String = "c18001LSR010F060"             '管理物区分１名称        
    Public Const CST_CLM_DIV1_RNM As String = "c19001LSR010F060"            '管理物区分１略名        
    Public Const CST_CLM_DIV1_DSP As String = "c20001LSR010F060"            '管理物区分１表示順      
    Public Const CST_CLM_DIV2_CD As String = "c21001LSR010F060"             '管理物コード(区分２)    
    Public Const CST_CLM_DIV2_NM As String = "c22001LSR010F060"             '管理物区分２名称        
    Public Const CST_CLM_DIV2_RNM As String = "c23001LSR010F060"            '管理物区分２略名        
    Public Const CST_CLM_DIV2_DSP As String = "c24001LSR010F060"            '管理物区分２表示順      
    ''' <summary>
    ''' The two date columns have single constants with no code or name companions.
    ''' </summary>
    Public Const CST_CLM_DATE1 As String = "c25001LSR010F060"               '管理物日付１            
    Public Const CST_CLM_DATE2 As String = "c26001LSR010F060"               '管理物日付２            
	''' <summary>
	''' Combo groups follow the same four-suffix pattern as the division groups above.
	''' </summary>
	Public Const CST_CLM_MCMB1_CD As String = "c43001LSR010F060"            '管理物コード（コンボ１）
	Public Const CST_CLM_MCMB1_NM As String = "c44001LSR010F060"            '管理物名称（コンボ１）
	Public Const CST_CLM_MCMB1_RNM As String = "c45001LSR010F060"           '管理物略名（コンボ１）
	Public Const CST_CLM_MCMB1_DSP As String = "c46001LSR010F060"           '管理物表示順（コンボ１）
    Public Const CST_CLM_MCMB2_CD As String = "c47001LSR010F060"            '管理物コード（コンボ２）
    Public Const CST_CLM_MCMB2_NM As String = "c48001LSR010F060"            '管理物名称（コンボ２）
    Public Const CST_CLM_MCMB2_RNM As String = "c49001LSR010F060"           '管理物略名（コンボ２）
    Public Const CST_CLM_MCMB2_DSP As String = "c50001LSR010F060"           '管理物表示順（コンボ２）
    Public Const CST_CLM_MTEXT1 As String = "c51001LSR010F060"              '管理物テキスト１
    Public Const CST_CLM_MTEXT2 As String = "c52001LSR010F060"              '管理物テキスト２
    ''' <summary>
    ''' The four check columns are single constants, one per check.
    ''' </summary>
    Public Const CST_CLM_MCHK1 As String = "c53001LSR010F060"              '管理物チェック１        
    Public Const CST_CLM_MCHK2 As String = "c54001LSR010F060"              '管理物チェック２        
    Public Const CST_CLM_MCHK3 As String = "c55001LSR010F060"              '管理物チェック３        
    Public Const CST_CLM_MCHK4 As String = "c56001LSR010F060"              '管理物チェック４        
	''' <summary>
	''' The lend-side groups mirror the management-side combo, text and check constants but have
	''' only two checks.
	''' </summary>
	Public Const CST_CLM_LCMB1_CD As String = "c95001LSR010F060"            '貸出物コード（コンボ１）
	Public Const CST_CLM_LCMB1_NM As String = "c96001LSR010F060"            '貸出物名称（コンボ１）  
	Public Const CST_CLM_LCMB1_RNM As String = "c97001LSR010F060"           '貸出物略名（コンボ１）  
	Public Const CST_CLM_LCMB1_DSP As String = "c98001LSR010F060"           '貸出物表示順（コンボ１）
    Public Const CST_CLM_LCMB2_CD As String = "c99001LSR010F060"            '貸出物コード（コンボ２）
    Public Const CST_CLM_LCMB2_NM As String = "ca0001LSR010F060"            '貸出物名称（コンボ２）  
    Public Const CST_CLM_LCMB2_RNM As String = "ca1001LSR010F060"           '貸出物略名（コンボ２）  
    Public Const CST_CLM_LCMB2_DSP As String = "ca2001LSR010F060"           '貸出物表示順（コンボ２）
    Public Const CST_CLM_LTEXT1 As String = "ca3001LSR010F060"              '貸出物テキスト１
    Public Const CST_CLM_LTEXT2 As String = "ca4001LSR010F060"              '貸出物テキスト２
    Public Const CST_CLM_LCHK1 As String = "ca5001LSR010F060"              '貸出物チェック１
    Public Const CST_CLM_LCHK2 As String = "ca6001LSR010F060"              '貸出物チェック２
    Public Const CST_CLM_BYOREKI As String = "c03001LSR010F060"             '病歴番号                
    Public Const CST_CLM_MTEXT3 As String = "c58001LSR010F060"              '管理物テキスト３        
    Public Const CST_CLM_DOCTOR_CD As String = "c40001LSR010F060"           '担当医コード            
    Public Const CST_CLM_DOCTOR_NM As String = "c41001LSR010F060"           '担当医名称              
    ''' <summary>
    ''' Holds the same string as the private CST_CLM_DOCTOR_DSP, so both names address one column.
    ''' Editing one value without the other makes them point at different columns.
    ''' </summary>
    Public Const CST_CLM_DOCTOR_DSPORDER As String = "c42001LSR010F060"     '担当医表示順            


    ''' <summary>
    ''' Private constants are usable only inside LSR010F060, across all its partial parts.
    ''' </summary>
    Private Const CST_CLM_SELECTED As String = "c01001LSR010F060"           'チェック単一
    Private Const CST_CLM_PATIENT_NO As String = "c02001LSR010F060"         '患者ＩＤ
    ''' <summary>
    ''' The status group follows the four-column pattern: code, name, short name and order.
    ''' </summary>
    Private Const CST_CLM_MNGSTATUS_CD As String = "c32001LSR010F060"           '管理物ステータスコード            
    Private Const CST_CLM_MNGSTATUS_NM As String = "c33001LSR010F060"           '管理物ステータス名称              
    Private Const CST_CLM_MNGSTATUS_RNM As String = "c34001LSR010F060"          '管理物ステータス略名            
    Private Const CST_CLM_MNGSTATUS_DSPORDER As String = "c35001LSR010F060"     '管理物ステータス表示順            
    ''' <summary>
    ''' The slip has a code column only, with no name or order companions.
    ''' </summary>
    Private Const CST_CLM_SLIP_CD As String = "c59001LSR010F060"        '伝票コード
    Private Const CST_CLM_LENDAIM_CD As String = "c60001LSR010F060"     '貸出目的コード
    Private Const CST_CLM_LENDAIM_NM As String = "c61001LSR010F060"     '貸出目的名称
    Private Const CST_CLM_LENDAIM_RNM As String = "c62001LSR010F060"   '貸出目的略名
    Private Const CST_CLM_LENDAIM_DSP As String = "c63001LSR010F060"   '貸出目的順
    ''' <summary>
    ''' The lend location group has code, name and order, and skips c66001, so it has no short-name
    ''' column.
    ''' </summary>
    Private Const CST_CLM_LENDLCT_CD As String = "c64001LSR010F060"    '貸出場所コード
    Private Const CST_CLM_LENDLCT_NM As String = "c65001LSR010F060"    '貸出場所名称
    Private Const CST_CLM_LENDLCT_DSP As String = "c67001LSR010F060"   '貸出場所順
    ''' <summary>
    ''' Four date columns in sequence, c68001 to c71001: issue, expected return, urged return and
    ''' actual return.
    ''' </summary>
    Private Const CST_CLM_ISSUE_DT As String = "c68001LSR010F060"       '発行日
    Private Const CST_CLM_EXPECTBACK_DT As String = "c69001LSR010F060"  '返却予定日
    Private Const CST_CLM_URGEDBACK_DT As String = "c70001LSR010F060"   '催促返却日
    Private Const CST_CLM_BACK_DT As String = "c71001LSR010F060"        '返却日
    ''' <summary>
    ''' The borrower division uses all four suffixes, while the borrower itself, just below, has
    ''' only code, name and order.
    ''' </summary>
    Private Const CST_CLM_BORROWER_DIV_CD As String = "c72001LSR010F060"    '借受者区分コード
    Private Const CST_CLM_BORROWER_DIV_NM As String = "c73001LSR010F060"    '借受者区分名称
    Private Const CST_CLM_BORROWER_DIV_RNM As String = "c74001LSR010F060"    '借受者区分略名
    Private Const CST_CLM_BORROWER_DIV_DSP As String = "c75001LSR010F060"   '借受者区分表示順
    Private Const CST_CLM_BORROWER_CD As String = "c76001LSR010F060"        '借受者コード
	Private Const CST_CLM_BORROWER_NM As String = "c77001LSR010F060"        '借受者名称    
    Private Const CST_CLM_BORROWER_DSP As String = "c78001LSR010F060"       '借受者表示順
    ''' <summary>
    ''' The taker constants repeat the borrower layout exactly, shifted by seven column numbers.
    ''' </summary>
    Private Const CST_CLM_TAKER_DIV_CD As String = "c79001LSR010F060"       '持出者区分ｺｰﾄﾞ     
	Private Const CST_CLM_TAKER_DIV_NM As String = "c80001LSR010F060"       '持出者区分名称
    Private Const CST_CLM_TAKER_DIV_RNM As String = "c81001LSR010F060"       '持出者区分略名
    Private Const CST_CLM_TAKER_DIV_DSP As String = "c82001LSR010F060"     '持出者区分表示順
    Private Const CST_CLM_TAKER_CD As String = "c83001LSR010F060"          '持出者コード
    Private Const CST_CLM_TAKER_NM As String = "c84001LSR010F060"          '持出者名称
    Private Const CST_CLM_TAKER_DSP As String = "c85001LSR010F060"         '持出者表示順
    ''' <summary>
    ''' Clerk and returner groups are three columns each (CD, NM, DSP), with no short name.
    ''' </summary>
    Private Const CST_CLM_LENDCLERK_CD As String = "c86001LSR010F060"      '貸出担当者コード
    Private Const CST_CLM_LENDCLERK_NM As String = "c87001LSR010F060"      '貸出担当者名称
    Private Const CST_CLM_LENDCLERK_DSP As String = "c88001LSR010F060"     '貸出担当者表示順
    Private Const CST_CLM_PERSONOFBACK_CD As String = "c89001LSR010F060"   '返却者コード
    Private Const CST_CLM_PERSONOFBACK_NM As String = "c90001LSR010F060"   '返却者名称
    Private Const CST_CLM_PERSONOFBACK_DSP As String = "c91001LSR010F060"  '返却者表示順
    Private Const CST_CLM_BACKCLERK_CD As String = "c92001LSR010F060"      '返却処理者コード
    Private Const CST_CLM_BACKCLERK_NM As String = "c93001LSR010F060"      '返却処理者名称
    Private Const CST_CLM_BACKCLERK_DSP As String = "c94001LSR010F060"     '返却処理者表示順
    ''' <summary>
    ''' ca7001 is the last text column declared in the field list above.
    ''' </summary>
    Private Const CST_CLM_LENDREMARKS As String = "ca7001LSR010F060"       '貸出備考
    ''' <summary>
    ''' Order columns for items listed elsewhere on the screen, named by single constants without
    ''' code or name partners.
    ''' </summary>
    Private Const CST_CLM_MNGITEM_DSP As String = "c16001LSR010F060"       '管理物一覧表示順
    Private Const CST_CLM_RECIPIENT_DSP As String = "c31001LSR010F060"     '借受者収容場所
    Private Const CST_CLM_MNGITEMKEEPLCT_DSP As String = "c39001LSR010F060"    '管理物保管場所表示順
    ''' <summary>
    ''' The same string as the public CST_CLM_DOCTOR_DSPORDER.
    ''' </summary>
    Private Const CST_CLM_DOCTOR_DSP As String = "c42001LSR010F060" '担当医表示順
    ''' <summary>
    ''' The date and time live in separate text columns, ca9001 and cb0001.
    ''' </summary>
    Private Const CST_CLM_APPOINTMENT_DT As String = "ca9001LSR010F060"   '予約日
    Private Const CST_CLM_APPOINTMENT_TIME As String = "cb0001LSR010F060"   '予約時間
    ''' <summary>
    ''' Both subletting constants name check-box columns, cb1001 and cb2001.
    ''' </summary>
    Private Const CST_CLM_SUBLETTING_FLG As String = "cb1001LSR010F060"   '転貸
    Private Const CST_CLM_SUBLETTINGBACK_FLG As String = "cb2001LSR010F060"   '転貸返却済

    ''' <summary>
    ''' Each string is spelled like the class of one of the child form fields declared below
    ''' (BRIVIVEL040F010, BRIVIVEL020F010, LSR010F070, LMN010F060).
    ''' </summary>
    Private Const CST_SHOW_BRIVIVEL040F010 As String = "BRIVIVEL040F010"
    Private Const CST_SHOW_BRIVIVEL020F010 As String = "BRIVIVEL020F010"
    Private Const CST_SHOW_LSR010F070 As String = "LSR010F070"
    ''' <summary>
    ''' Holds the bare class name, while the matching field fLMN010F060 is typed through the LMN
    ''' namespace.
    ''' </summary>
    Private Const CST_SHOW_LMN010F060 As String = "LMN010F060"

    '見出し(表示)
    Private Const CST_HEDDER_CD As String = "コード"
    ''' <summary>
    ''' Header text pairs: CST_HEDDER_CD and CST_HEDDER_DSP are short labels, and CST_TOOL_NM and
    ''' CST_TOOL_DSP are the longer forms. For example, "順" is the short form and "表示順" the long
    ''' form.
    ''' </summary>
    Private Const CST_TOOL_NM As String = "名称"
    Private Const CST_HEDDER_DSP As String = "順"
    Private Const CST_TOOL_DSP As String = "表示順"
    '領域一覧の見出し（ラージリストの見だし名)
    Private Const CST_RTITLE_DIV1 As String = "区分１"
    ''' <summary>
    ''' These list headers use the same keys as the CST_TITLE_ set below, but are shorter where they
    ''' differ.
    ''' </summary>
    Private Const CST_RTITLE_DIV2 As String = "区分２"
    Private Const CST_RTITLE_DATE1 As String = "日付１"
    Private Const CST_RTITLE_DATE2 As String = "日付２"
    Private Const CST_RTITLE_MCMB1 As String = "コンボ１"
    Private Const CST_RTITLE_MCMB2 As String = "コンボ２"
    Private Const CST_RTITLE_MTXT1 As String = "テキスト１"
    Private Const CST_RTITLE_MTXT2 As String = "テキスト２"
    ''' <summary>
    ''' The check headers are single circled numerals, whereas the CST_TITLE_MCHK constants prefix
    ''' the same numeral with a longer label.
    ''' </summary>
    Private Const CST_RTITLE_MCHK1 As String = "①"
    Private Const CST_RTITLE_MCHK2 As String = "②"
    Private Const CST_RTITLE_MCHK3 As String = "③"
    Private Const CST_RTITLE_MCHK4 As String = "④"
    Private Const CST_RTITLE_MTXT3 As String = "テキスト３"
    Private Const CST_RTITLE_BYOREKI As String = "物番号"
    '見出し(タイトル)（ポップアップ）
    Private Const CST_TITLE_DIV1 As String = "区分１"
    ''' <summary>
    ''' DIV1, DIV2, DATE1, DATE2 and BYOREKI read the same in both title sets. The combo, text and
    ''' check titles add a prefix to their CST_RTITLE_ counterparts, e.g. "コンボ１" becomes "管理物コンボ１".
    ''' </summary>
    Private Const CST_TITLE_DIV2 As String = "区分２"
    Private Const CST_TITLE_DATE1 As String = "日付１"
    Private Const CST_TITLE_DATE2 As String = "日付２"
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

    '******************************************************************************
    '**  変数定義
    '******************************************************************************
    '**  共通クラス
    Private cliXTM_ITMSEL_LIST As clsXTM_ITMSEL_LIST
    ''' <summary>
    ''' Helper instances start as Nothing and must be assigned before any member is called on them.
    ''' </summary>
    Private cliXTM_GENDER As clsXTM_GENDER
    Private cliLTI_MNGITEMINFO As clsLTI_MNGITEMINFO
    Private cliGridSort As clsGridSort
    Private cliCom As clsCom

    '**  画面一覧格納用
    Private arXTM_ITEMLIST As ArrayList
    ''' <summary>
    ''' ArrayList holds Object elements, so reading an item needs a cast to its real type.
    ''' </summary>
    Private arXTM_SELECTLIST As ArrayList

    '**  フォーム格納用
    Private datLTM_FREEITEM As datLTM_LENDFREEITEMOneRec

    '**  フォーム格納用
    Private mFrm As TELREMEX.frmBase
    ''' <summary>
    ''' One field per CST_SHOW_ constant, typed with the same class names. Each is Nothing until a
    ''' form is created.
    ''' </summary>
    Private fLSR010F070 As LSR010F070
    Private fLMN010F060 As LMN.LMN010F060
    Private fBRIVIVEL040F010 As BRIVIVEL040F010
    Private fBRIVIVEL020F010 As BRIVIVEL020F010

    '**  画面設定変数
    Private colorBack As System.Drawing.Color
    ''' <summary>
    ''' A Color field defaults to Color.Empty until assigned, so both colors are empty until code
    ''' sets them.
    ''' </summary>
    Private colorFore As System.Drawing.Color

    '**  項目表示
    Private flgDisp_Byoreki As Boolean
    ''' <summary>
    ''' Each display flag pairs with one column group from the constants above, e.g. flgDisp_LChk2
    ''' with CST_CLM_LCHK2. Being Boolean fields, all start False.
    ''' </summary>
    Private flgDisp_Div1 As Boolean
    Private flgDisp_Div2 As Boolean
    Private flgDisp_Date1 As Boolean
    Private flgDisp_Date2 As Boolean
    Private flgDisp_MCmb1 As Boolean
    Private flgDisp_MCmb2 As Boolean
    Private flgDisp_MText1 As Boolean
    Private flgDisp_MText2 As Boolean
    Private flgDisp_MChk1 As Boolean
    Private flgDisp_MChk2 As Boolean
    Private flgDisp_MChk3 As Boolean
    Private flgDisp_MChk4 As Boolean
    Private flgDisp_LCmb1 As Boolean
    Private flgDisp_LCmb2 As Boolean
    Private flgDisp_LText1 As Boolean
    Private flgDisp_LText2 As Boolean
    Private flgDisp_LChk1 As Boolean
    Private flgDisp_LChk2 As Boolean
    ''' <summary>
    ''' A single flag covers the doctor code, name and order columns.
    ''' </summary>
    Private flgDisp_Doctor As Boolean
    Private flgDisp_MText3 As Boolean
    ''' <summary>
    ''' Also defaults to False, and is kept apart from the column display flags.
    ''' </summary>
    Private pLoadFlg As Boolean    '再描画処理

    '**  カラー設定(ヘッダー)
    Private backColor_LendHedderClm As System.Drawing.Color
    ''' <summary>
    ''' The back and fore colors of the lend header columns, both Color.Empty until set.
    ''' </summary>
    Private ForeColor_LendHedderClm As System.Drawing.Color

    '******************************************************************************
    '**   Private変数
    '******************************************************************************
    '**   検索時用オブジェクト
    Private pValueSearchNo As Integer           '検索番号

    '**   自分を呼び出した画面に渡す値(変換前)
    Private pShownValuePatientNo As String      '患者ＩＤ
    ''' <summary>
    ''' String fields start as Nothing, and the Integer serial number starts at 0.
    ''' </summary>
    Private pShownValueMngitem As String        '管理物
    Private pShownValueSerialNo As Integer      '通番
    ''' <summary>
    ''' An enum field starts at its zero value until assigned.
    ''' </summary>
    Private pUseSubLetting As TELREMEX.clsConst.Enum_UseSubLetting  '転貸使用（データID）

    '**   呼び出された画面から変換して渡されたオブジェクト
    Private pShownValueFuncMode As LMN.LMN010F060.Enum_ShowMode   '処理区分

    '**   自分を呼出した画面に渡す値(変換後)
    Private pSelValuePatientNo As String
    ''' <summary>
    ''' Mirror the three pShownValue fields, typed the same: two strings and an integer.
    ''' </summary>
    Private pSelValueMngCd As String
    Private pSelValueSerialNo As Integer

    '**   終了理由
    Private pReturnValue As TELREMEX.frmBase.Enum_FormReturn

End Class
