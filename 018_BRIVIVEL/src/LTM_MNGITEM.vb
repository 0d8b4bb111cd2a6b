' Defines the row shape and SQL text for the management item master LTM_MNGITEM, plus a record for
' the values of one management item definition. In sqlLTM_MNGITEM, the itm constants name result
' columns to read back and the prm constants name the @ placeholders the queries expect; each
' placeholder in a query must be bound before it runs. sqlSelList ends at "FROM LTM_MNGITEM MI",
' so the MI-qualified strWhereMngComflg and then strOrderMngComflg can be appended to it in that
' order. The other queries feed code lists for combo boxes, the FIXED_CD1 duplicate check and the
' code-length lookup.
Option Strict Off
Option Explicit On

''' <summary>
''' Each field here has a same-named column in sqlSel. String fields default to Nothing and numeric
''' fields to 0, so a flag left unread looks the same as a stored 0.
''' </summary>
Public NotInheritable Class datLTM_MNGITEM_OneRec
    Public MNGITEM_CD As String = Nothing                              '管理項目コード
    Public MNGITEM_NM As String = Nothing                              '管理項目名称
    Public MNGITEM_RNM As String = Nothing                              '管理項目略名
    Public MNGITEM_GRP_CD As String = Nothing                              '管理項目カテゴリー
    Public DIV1TITLE As String = Nothing                              '管理項目概念区分1項目名_内容
    Public DIV1TITLE_RNM As String = Nothing
    Public DIV1TEXT_FLG As String = Nothing
    Public DIV2TITLE As String = Nothing
    Public DIV2TITLE_RNM As String = Nothing                              '管理項目概念区分2項目名_内容
    Public DIV2TEXT_FLG As String = Nothing
    Public DATE1TITLE As String = Nothing                              '管理項目カレンダー1項目名_内容
    Public DATE1TITLE_RNM As String = Nothing                              '管理項目カレンダー1項目名_内容
    ''' <summary>
    ''' Held as Integer, so a reader must convert the column value to a number, while the
    ''' neighbouring DIV flags stay strings.
    ''' </summary>
    Public DATE1NEED_FLG As Integer = 0                            '管理項目カレンダー1必須設定
    Public DATE2TITLE As String = Nothing                              '管理項目カレンダー2項目名_内容
    Public DATE2TITLE_RNM As String = Nothing                              '管理項目カレンダー2項目名_内容
    Public DATE2NEED_FLG As Integer = 0                            '管理項目カレンダー2必須設定
    Public BYOREKINONEED_FLG As Integer = 0                           '病歴入力必須設定
    Public MNGITEMCMB1TITLE As String = Nothing                              '管理項目選択肢項目名１_内容
    Public MNGITEMCMB1TITLE_RNM As String = Nothing                              '管理項目選択肢項目名１_内容
    Public MNGITEMCMB2TITLE As String = Nothing                              '管理項目選択肢項目名２_内容
    Public MNGITEMCMB2TITLE_RNM As String = Nothing                              '管理項目選択肢項目名２_内容
    Public MNGITEMTEXT1TITLE As String = Nothing                              '管理項目フリーテキスト１_内容
    Public MNGITEMTEXT1TITLE_RNM As String = Nothing                              '管理項目フリーテキスト１_内容
    Public MNGITEMTEXT2TITLE As String = Nothing                              '管理項目フリーテキスト２_内容
    Public MNGITEMTEXT2TITLE_RNM As String = Nothing                              '管理項目フリーテキスト２_内容
    Public MNGITEMCHK1TITLE As String = Nothing                              '管理項目チェックボックス選択肢1_内容
    Public MNGITEMCHK1TITLE_RNM As String = Nothing                              '管理項目チェックボックス1_項目名_内容
    Public MNGITEMCHK1TITLE1 As String = Nothing
    Public MNGITEMCHK2TITLE As String = Nothing
    Public MNGITEMCHK2TITLE_RNM As String = Nothing
    Public MNGITEMCHK2TITLE1 As String = Nothing
    Public MNGITEMCHK3TITLE As String = Nothing
    Public MNGITEMCHK3TITLE_RNM As String = Nothing
    Public MNGITEMCHK3TITLE1 As String = Nothing
    Public MNGITEMCHK4TITLE As String = Nothing
    Public MNGITEMCHK4TITLE_RNM As String = Nothing
    Public MNGITEMCHK4TITLE1 As String = Nothing
    ''' <summary>
    ''' The three channels are stored separately, so a colour is rebuilt from all three values; each
    ''' is 0 until set.
    ''' </summary>
    Public COLOR_CD_R As Integer = 0                               '色コードRed
    Public COLOR_CD_G As Integer = 0                               '色コードGreen
    Public COLOR_CD_B As Integer = 0                               '色コードBlue
    ''' <summary>
    ''' DSPORDER is the first sort key in sqlSel and in the combo-box queries.
    ''' </summary>
    Public DSPORDER As Integer = 0                               '表示順
    ''' <summary>
    ''' strLTM_MNGITEM_FIXED_CD1 compares this value across items to find the same FIXED_CD1 on
    ''' another code.
    ''' </summary>
    Public FIXED_CD1 As String = Nothing                              '固定値1
    Public PATIENT_NO_SET_FLG As String = Nothing
    Public PATIENT_NO_STA_POS As Integer = 0
    Public PATIENT_NO_DIGITS As Integer = 0
    Public DUPLICATION_CHK_FLG As String = Nothing
    Public BYOREKITITLE As String = Nothing
    Public BYOREKITITLE_RNM As String = Nothing
    Public DOCTORDSP_FLG As Integer = 0
    Public MNGITEMTEXT3TITLE As String = Nothing
    Public MNGITEMTEXT3TITLE_RNM As String = Nothing
    Public LASTUPDUSER_CD As String = Nothing                              'ユーザーID
    ''' <summary>
    ''' As a Date, an unset value is 0001-01-01 00:00:00 rather than null.
    ''' </summary>
    Public LASTUPD_DT As Date = Nothing                                     '更新日時
End Class
''' <summary>
''' Holds only constants: column-name keys, bind-parameter names and SQL text for LTM_MNGITEM. The
''' class cannot be inherited.
''' </summary>
Public NotInheritable Class sqlLTM_MNGITEM
    '返信用PARAM項目
    Public Const itmMNGITEM_CD = "MNGITEM_CD"                     '管理項目コード
    Public Const itmMNGITEM_NM = "MNGITEM_NM"                     '管理項目名称
    Public Const itmMNGITEM_GRP_CD = "MNGITEM_GRP_CD"
    Public Const itmDIV1TITLE = "DIV1TITLE"
    Public Const itmDIV1TITLE_RNM = "DIV1TITLE_RNM"
    Public Const itmDIV1TEXT_FLG = "DIV1TEXT_FLG"
    Public Const itmDIV2TITLE = "DIV2TITLE"
    Public Const itmDIV2TITLE_RNM = "DIV2TITLE_RNM"             '管理項目概念区分2項目名_内容
    Public Const itmDIV2TEXT_FLG = "DIV2TEXT_FLG"
    Public Const itmDATE1TITLE = "DATE1TITLE"
    Public Const itmDATE1TITLE_RNM = "DATE1TITLE_RNM"             '管理項目カレンダー1項目名_内容
    Public Const itmDATE1NEED_FLG = "DATE1NEED_FLG"               '管理項目カレンダー1必須設定
    Public Const itmDATE2TITLE = "DATE2TITLE"                     '管理項目カレンダー2項目名_内容
    Public Const itmDATE2TITLE_RNM = "DATE2TITLE_RNM"             '管理項目カレンダー2項目名_内容
    Public Const itmDATE2NEED_FLG = "DATE2NEED_FLG"               '管理項目カレンダー2必須設定
    Public Const itmBYOREKINONEED_FLG = "BYOREKINONEED_FLG"        '病歴入力必須設定
    Public Const itmMNGITEMCMB1TITLE = "MNGITEMCMB1TITLE"              '管理項目選択肢項目名１_内容
    Public Const itmMNGITEMCMB2TITLE = "MNGITEMCMB2TITLE"              '管理項目選択肢項目名２_内容
    Public Const itmMNGITEMCMB1TITLE_RNM = "MNGITEMCMB1TITLE_RNM"              '管理項目選択肢項目名１_内容
    Public Const itmMNGITEMCMB2TITLE_RNM = "MNGITEMCMB2TITLE_RNM"              '管理項目選択肢項目名２_内容
    Public Const itmMNGITEMTEXT1TITLE = "MNGITEMTEXT1TITLE"             '管理項目フリーテキスト１_内容
    Public Const itmMNGITEMTEXT2TITLE = "MNGITEMTEXT2TITLE"             '管理項目フリーテキスト２_内容
    Public Const itmMNGITEMTEXT1TITLE_RNM = "MNGITEMTEXT1TITLE_RNM"             '管理項目フリーテキスト１_内容
    Public Const itmMNGITEMTEXT2TITLE_RNM = "MNGITEMTEXT2TITLE_RNM"             '管理項目フリーテキスト２_内容
    Public Const itmMNGITEMCHK1TITLE = "MNGITEMCHK1TITLE"              '管理項目チェックボックス選択肢1_内容
    Public Const itmMNGITEMCHK2TITLE = "MNGITEMCHK2TITLE"
    Public Const itmMNGITEMCHK3TITLE = "MNGITEMCHK3TITLE"
    Public Const itmMNGITEMCHK4TITLE = "MNGITEMCHK4TITLE"
    Public Const itmMNGITEMCHK1TITLE1 = "MNGITEMCHK1TITLE1"
    Public Const itmMNGITEMCHK2TITLE1 = "MNGITEMCHK2TITLE1"
    Public Const itmMNGITEMCHK3TITLE1 = "MNGITEMCHK3TITLE1"
    Public Const itmMNGITEMCHK4TITLE1 = "MNGITEMCHK4TITLE1"
    Public Const itmCOLOR_CD_R = "COLOR_CD_R"                  '色コードRed
    Public Const itmCOLOR_CD_G = "COLOR_CD_G"                  '色コードGreen
    Public Const itmCOLOR_CD_B = "COLOR_CD_B"                  '色コードBlue
    Public Const itmPATIENT_NO_SET_FLG = "PATIENT_NO_SET_FLG"
    Public Const itmPATIENT_NO_STA_POS = "PATIENT_NO_STA_POS"
    Public Const itmPATIENT_NO_DIGITS = "PATIENT_NO_DIGITS"
    Public Const itmDUPLICATION_CHK_FLG = "DUPLICATION_CHK_FLG"
    ''' <summary>
    ''' MNGITEM_COM_FLG and MNGITEM_COPY_CD are selected only by sqlSelList among the queries here,
    ''' and datLTM_MNGITEM_OneRec has no field for either.
    ''' </summary>
    Public Const itmMNGITEM_COM_FLG = "MNGITEM_COM_FLG"
    Public Const itmMNGITEM_COPY_CD = "MNGITEM_COPY_CD"
    Public Const itmBYOREKITITLE = "BYOREKITITLE"
    Public Const itmBYOREKITITLE_RNM = "BYOREKITITLE_RNM"
    Public Const itmDOCTORDSP_FLG = "DOCTORDSP_FLG"
    Public Const itmMNGITEMTEXT3TITLE = "MNGITEMTEXT3TITLE"
    Public Const itmMNGITEMTEXT3TITLE_RNM = "MNGITEMTEXT3TITLE_RNM"

    ''' <summary>
    ''' Matches the alias in sqlLendItem_MngCd_MaxLength, which returns the length of the longest
    ''' MNGITEM_CD. ISNULL turns the NULL that MAX gives over an empty table into 0, and SQL Server
    ''' LEN ignores trailing spaces, so codes '7' and '0123 ' give 4.
    ''' </summary>
    Public Const itmMAX_LENGTH As String = "MAX_LENGTH"  

    Public Const itmPERM_PRESERV_FLG = "PERM_PRESERV_FLG"
    '参照用パラメータ
    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"        '管理項目コード
    ''' <summary>
    ''' One name serves both sqlSel_Div1Cmb and sqlSel_Div2Cmb. The same bound value filters on
    ''' DIV1TEXT_FLG in the first query and on DIV2TEXT_FLG in the second.
    ''' </summary>
    Public Const prmDIVTEXT_FLG As String = "@DIVTEXT_FLG"
    Public Const prmFIXED_CD1 As String = "@FIXED_CD1"        '固定値1
    ''' <summary>
    ''' Used by strWhereMngComflg, whose condition keeps rows where MNGITEM_COM_FLG is NULL or
    ''' equals this value. The OR has no parentheses, so any AND appended after it binds only to the
    ''' equality branch.
    ''' </summary>
    Public Const prmMNGITEM_COM_FLG As String = "@MNGITEM_COM_FLG"

    '管理項目マスタI/F定義の一覧取得SQL文
    Public Const sqlSel As String = _
    "SELECT MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, MNGITEM_GRP_CD, DIV1TITLE, DIV1TITLE_RNM, DIV1TEXT_FLG, DIV2TITLE, DIV2TITLE_RNM, " & _
    "DIV2TEXT_FLG, DATE1TITLE, DATE1TITLE_RNM, DATE1NEED_FLG, DATE2TITLE, DATE2TITLE_RNM, DATE2NEED_FLG, BYOREKINONEED_FLG, " & _
    "MNGITEMCMB1TITLE, MNGITEMCMB1TITLE_RNM, MNGITEMCMB2TITLE, MNGITEMCMB2TITLE_RNM, MNGITEMTEXT1TITLE, MNGITEMTEXT1TITLE_RNM, " & _
    "MNGITEMTEXT2TITLE, MNGITEMTEXT2TITLE_RNM, MNGITEMCHK1TITLE, MNGITEMCHK1TITLE_RNM, MNGITEMCHK1TITLE1, MNGITEMCHK2TITLE, " & _
    "MNGITEMCHK2TITLE_RNM, MNGITEMCHK2TITLE1, MNGITEMCHK3TITLE, MNGITEMCHK3TITLE_RNM, MNGITEMCHK3TITLE1, MNGITEMCHK4TITLE, " & _
    "MNGITEMCHK4TITLE_RNM, MNGITEMCHK4TITLE1, COLOR_CD_R,COLOR_CD_G,COLOR_CD_B, DSPORDER, FIXED_CD1, PATIENT_NO_SET_FLG," & _
    "PATIENT_NO_STA_POS, PATIENT_NO_DIGITS, DUPLICATION_CHK_FLG, BYOREKITITLE,BYOREKITITLE_RNM,DOCTORDSP_FLG," & _
    "MNGITEMTEXT3TITLE,MNGITEMTEXT3TITLE_RNM,  " & _
    "LASTUPDUSER_CD, LASTUPD_DT " & _
    "FROM LTM_MNGITEM MI " & _
    "WHERE MI.MNGITEM_CD = @MNGITEM_CD  " & _
"ORDER BY DSPORDER"

    '管理項目マスタI/F定義の一覧取得SQL文
    '別名を追加して再度定義
    '一覧時はこのSQL使用
    Public Const sqlSelList As String = _
        "SELECT MNGITEM_CD, MNGITEM_NM, MNGITEM_RNM, MNGITEM_GRP_CD, DIV1TITLE, DIV1TITLE_RNM, DIV1TEXT_FLG, DIV2TITLE, DIV2TITLE_RNM, " & _
        "DIV2TEXT_FLG, DATE1TITLE, DATE1TITLE_RNM, DATE1NEED_FLG, DATE2TITLE, DATE2TITLE_RNM, DATE2NEED_FLG, BYOREKINONEED_FLG, " & _
        "MNGITEMCMB1TITLE, MNGITEMCMB1TITLE_RNM, MNGITEMCMB2TITLE, MNGITEMCMB2TITLE_RNM, MNGITEMTEXT1TITLE, MNGITEMTEXT1TITLE_RNM, " & _
        "MNGITEMTEXT2TITLE, MNGITEMTEXT2TITLE_RNM, MNGITEMCHK1TITLE, MNGITEMCHK1TITLE_RNM, MNGITEMCHK1TITLE1, MNGITEMCHK2TITLE, " & _
        "MNGITEMCHK2TITLE_RNM, MNGITEMCHK2TITLE1, MNGITEMCHK3TITLE, MNGITEMCHK3TITLE_RNM, MNGITEMCHK3TITLE1, MNGITEMCHK4TITLE, " & _
        "MNGITEMCHK4TITLE_RNM, MNGITEMCHK4TITLE1, COLOR_CD_R,COLOR_CD_G,COLOR_CD_B, DSPORDER, FIXED_CD1, PATIENT_NO_SET_FLG," & _
        "PATIENT_NO_STA_POS, PATIENT_NO_DIGITS, DUPLICATION_CHK_FLG, BYOREKITITLE,BYOREKITITLE_RNM,DOCTORDSP_FLG," & _
        "MNGITEMTEXT3TITLE,MNGITEMTEXT3TITLE_RNM,  " & _
        "MNGITEM_COM_FLG,MNGITEM_COPY_CD,  " & _
        "LASTUPDUSER_CD, LASTUPD_DT " & _
        "FROM LTM_MNGITEM MI"

    '管理項目マスタの全取得SQL文
    Public Const sqlSel_All4Cmb = _
"SELECT MNGITEM_CD,MNGITEM_NM FROM LTM_MNGITEM" _
& " ORDER BY DSPORDER,MNGITEM_CD ASC"

    '管理項目マスタI/F定義の一覧取得SQL文
    Public Const sqlSel_Div1Cmb As String = _
        "SELECT MNGITEM_CD,MNGITEM_NM FROM LTM_MNGITEM" _
        & " WHERE DIV1TEXT_FLG = @DIVTEXT_FLG " _
        & " ORDER BY DSPORDER,MNGITEM_CD ASC"

    ''' <summary>
    ''' Same as sqlSel_Div1Cmb but filters on DIV2TEXT_FLG; rows that share a DSPORDER are ordered
    ''' by MNGITEM_CD.
    ''' </summary>
    Public Const sqlSel_Div2Cmb As String = _
"SELECT MNGITEM_CD,MNGITEM_NM FROM LTM_MNGITEM" _
& " WHERE DIV2TEXT_FLG = @DIVTEXT_FLG " _
& " ORDER BY DSPORDER,MNGITEM_CD ASC"
    'SQL文(LTM_MNGITEM)
    'A10_05_プロパティ情報取得_管理項目概念区分重複チェック
    Public Const strLTM_MNGITEM_FIXED_CD1 As String = " SELECT MNGITEM_CD" & _
                                                " FROM LTM_MNGITEM" & _
                                                " WHERE MNGITEM_CD<>@MNGITEM_CD" & _
                                                " AND FIXED_CD1=@FIXED_CD1" '固定値1


    'A10_05_プロパティ情報取得_管理項目コード の桁数を取得するSQL
    Public Const sqlLendItem_MngCd_MaxLength As String = _
     "SELECT ISNULL(MAX(LEN(MNGITEM_CD)), 0) AS MAX_LENGTH" _
   & " FROM LTM_MNGITEM"

    '貸出管理用の管理項目を選択しない(画面右下のテーブル用)
    Public Const strWhereMngComflg As String = " WHERE MI.MNGITEM_COM_FLG IS NULL OR MI.MNGITEM_COM_FLG=@MNGITEM_COM_FLG"
    ''' <summary>
    ''' Appended after strWhereMngComflg on sqlSelList. MNGITEM_CD breaks ties within a DSPORDER, so
    ''' the list order is stable.
    ''' </summary>
    Public Const strOrderMngComflg As String = " ORDER BY DSPORDER, MNGITEM_CD"

End Class

''' <summary>
''' Most entries come in pairs: a _FLG field next to the value it goes with, such as DIV1_FLG with
''' DIV1_CD. The flags are Strings, while COPYSTOP_FLG, IMPSTOP_FLG and the four check-box values
''' are Integers that default to 0.
''' </summary>
Public NotInheritable Class datLTM_MNGITEM_DEFINITION_OneRec

    Public MNGITEM_CD As String = Nothing                              '管理項目コード
    Public PRE_CD As String = Nothing                              '接頭コード
    Public UNIT_CD As String = Nothing                              '単位コード
    Public DATATYPE_CD As String = Nothing                              'データタイプコード
    ''' <summary>
    ''' Unlike the other flags in this record, this one and IMPSTOP_FLG are Integers, so they read
    ''' as 0 when unset instead of Nothing.
    ''' </summary>
    Public COPYSTOP_FLG As Integer = 0                            'コピーストップフラグ
    Public IMPSTOP_FLG As Integer = 0                            '取込みストップフラグ
    Public BYOREKI_FLG As String = Nothing                              '病歴フラグ
    Public BYOREKI_NO As String = Nothing                              '病歴番号
    Public DIV1_FLG As String = Nothing                              '概念区分1フラグ
    Public DIV1_CD As String = Nothing                              '概念区分1コード
    Public DIV2_FLG As String = Nothing                              '概念区分2フラグ
    Public DIV2_CD As String = Nothing                              '概念区分2コード
    Public FIRSTRECEIVING_FLG As String = Nothing                              '初回入庫フラグ
    Public FIRSTRECEIVING_DT As String = Nothing                              '初回入庫日時
    Public RECIPIENT_FLG As String = Nothing                              '授受フラグ
    Public RECIPIENT_CD As String = Nothing                              '授受コード
    Public KEEPLCT_CD As String = Nothing                              '保管場所コード
    Public MNGSTATUS_CD As String = Nothing                              '管理状態コード
    Public REMARKS_FLG As String = Nothing                              '備考フラグ
    Public REMARKS As String = Nothing                              '備考
    Public DATE1_FLG As String = Nothing                              '管理項目カレンダー1フラグ
    Public DATE1 As String = Nothing                              '管理項目カレンダー1
    Public DATE2_FLG As String = Nothing                              '管理項目カレンダー2フラグ
    Public DATE2 As String = Nothing                              '管理項目カレンダー2
    Public DOCTOR_FLG As String = Nothing                              '担当医フラグ
    Public DOCTOR_CD As String = Nothing                              '担当医コード
    Public MNGITEMCMB1_FLG As String = Nothing                              '管理項目選択肢1フラグ
    Public MNGITEMCMB1 As String = Nothing                              '管理項目選択肢1
    Public MNGITEMCMB2_FLG As String = Nothing                              '管理項目選択肢2フラグ
    Public MNGITEMCMB2 As String = Nothing                              '管理項目選択肢2
    Public MNGITEMTEXT1_FLG As String = Nothing                              '管理項目テキスト1フラグ
    Public MNGITEMTEXT1 As String = Nothing                              '管理項目テキスト1
    Public MNGITEMTEXT2_FLG As String = Nothing                              '管理項目テキスト2フラグ
    Public MNGITEMTEXT2 As String = Nothing                              '管理項目テキスト2
    Public MNGITEMCHK1_FLG As String = Nothing                              '管理項目チェックボックス1フラグ
    ''' <summary>
    ''' An Integer check state that stays 0 until assigned; the paired MNGITEMCHK1_FLG is a separate
    ''' String.
    ''' </summary>
    Public MNGITEMCHK1 As Integer = 0                            '管理項目チェックボックス1チェック
    Public MNGITEMCHK2_FLG As String = Nothing                              '管理項目チェックボックス2フラグ
    Public MNGITEMCHK2 As Integer = 0                            '管理項目チェックボックス2チェック
    Public MNGITEMCHK3_FLG As String = Nothing                              '管理項目チェックボックス3フラグ
    Public MNGITEMCHK3 As Integer = 0                            '管理項目チェックボックス3チェック
    Public MNGITEMCHK4_FLG As String = Nothing                              '管理項目チェックボックス4フラグ
    Public MNGITEMCHK4 As Integer = 0                            '管理項目チェックボックス4チェック
    Public LASTUPDUSER_CD As String = Nothing                              'ユーザーID
    ''' <summary>
    ''' A String here, unlike the Date LASTUPD_DT in datLTM_MNGITEM_OneRec, so it is Nothing until
    ''' set and carries whatever text form the caller stores.
    ''' </summary>
    Public LASTUPD_DT As String = Nothing                                    '更新日時

End Class
