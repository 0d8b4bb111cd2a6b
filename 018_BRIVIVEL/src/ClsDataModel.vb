' Plain record classes hold one row each of several master tables: assessment items, tabs,
' addresses, cause groups, death locations and diseases. Companion sql classes hold SQL text and
' two kinds of name for three of those tables. A caller runs one of the SELECT strings, reads each
' result column by its itm name into the matching public field of a record, and binds any
' placeholder by its prm name, which is the column name with "@" in front. Every field starts as
' Nothing, so an unfilled String stays Nothing, an Integer reads 0 and a Date holds the type's
' minimum value.
Imports TELREMEX

''' <summary>
''' Holds one MTM_ASST1_ITM row, with its five fields in the same order as the column list of every
''' SELECT in sqlMTM_ASST1_ITM.
''' </summary>
Public NotInheritable Class datMTM_ASST1_ITM
    Public ITEM_CD As String = Nothing      '第1アセス項目コード
    Public GRP_CD As String = Nothing       '第1アセス項目グループコード
    Public ITEM_NM As String = Nothing      '第1アセス項目名称
    Public ITEM_RNM As String = Nothing     '第1アセス項目省略名称
    ''' <summary>
    ''' Assigning Nothing to an Integer stores 0, so a row whose display order really is 0 looks the
    ''' same as one never filled.
    ''' </summary>
    Public DSPORDER As Integer = Nothing    '表示順序
End Class

Public Class sqlMTM_ASST1_ITM

    'SQL parameter
    '---MTM_ASST1_ITM---(
    Public Const prmITEM_CD As String = "@ITEM_CD"
    Public Const prmGRP_CD As String = "@GRP_CD"
    Public Const prmITEM_NM As String = "@ITEM_NM"
    Public Const prmITEM_RNM As String = "@ITEM_RNM"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '---MTM_ASST1_ITM---)

    'Item names
    '---MTM_ASST1_ITM---(
    Public Const itmITEM_CD As String = "ITEM_CD"
    Public Const itmGRP_CD As String = "GRP_CD"
    Public Const itmITEM_NM As String = "ITEM_NM"
    Public Const itmITEM_RNM As String = "ITEM_RNM"
    Public Const itmDSPORDER As String = "DSPORDER"
    ''' <summary>
    ''' The two last-update names refer to columns that none of the SELECT strings below return, so
    ''' they only fit statements that list those columns.
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    '---MTM_ASST1_ITM---)

    'Select文
    '---MTM_ASST1_ITM---(
    Public Const sqlSelect_Asst1_Itm As String = _
        "SELECT ITEM_CD, GRP_CD, ITEM_NM, ITEM_RNM, DSPORDER FROM MTM_ASST1_ITM"
    '---MTM_ASST1_ITM---)

    '---MTM_ASST1_ITM---(
    Public Const sqlSelAsst1Itm As String = _
        "SELECT ITEM_CD, GRP_CD, ITEM_NM, ITEM_RNM, DSPORDER FROM MTM_ASST1_ITM ORDER BY ITEM_CD"
    ''' <summary>
    ''' Unlike sqlSelect_Asst1_Itm, which has no ORDER BY and leaves row order to the database, this
    ''' sorts by DSPORDER and then ITEM_CD, so rows (1,"B"), (1,"A"), (0,"C") come back as C, A, B.
    ''' </summary>
    Public Const sqlSelAsst1ItmDspOrder As String = _
        "SELECT ITEM_CD, GRP_CD, ITEM_NM, ITEM_RNM, DSPORDER FROM MTM_ASST1_ITM ORDER BY DSPORDER, ITEM_CD"
    '---MTM_ASST1_ITM---)

End Class

''' <summary>
''' Holds one MTM_ASST2_ITM row, with its seven fields in the column order of the SELECTs in
''' sqlMTM_ASST2_ITM.
''' </summary>
Public NotInheritable Class datMTM_ASST2_ITM
    Public ITEM_CD As String = Nothing          '第2アセス項目コード
    Public ITEM_NM As String = Nothing          '第2アセス項目名称
    Public ITEM_RNM As String = Nothing          '第2アセス省略名称
    ''' <summary>
    ''' The item's kind is kept as plain text, and nothing here parses or checks it.
    ''' </summary>
    Public ITEM_TYPE As String = Nothing        '項目タイプ(文字、数字など)
    Public SPT_FIELD_NM As String = Nothing     'サポートフィールド名
    Public STANDARD_ITEM_NM As String = Nothing '標準用語群項目名
    Public DSPORDER As Integer = Nothing        '表示順序
End Class

''' <summary>
''' Built on the same plan as sqlMTM_ASST1_ITM: "@" parameter names, bare column names, one unsorted
''' SELECT and two sorted ones.
''' </summary>
Public Class sqlMTM_ASST2_ITM

    'SQL parameter
    '---MTM_ASST2_ITM---(
    Public Const prmITEM_CD As String = "@ITEM_CD"
    Public Const prmITEM_NM As String = "@ITEM_NM"
    Public Const prmITEM_RNM As String = "@ITEM_RNM"
    Public Const prmITEM_TYPE As String = "@ITEM_TYPE"
    Public Const prmSPT_FIELD_NM As String = "@SPT_FIELD_NM"
    Public Const prmSTANDARD_ITEM_NM As String = "@STANDARD_ITEM_NM"
    Public Const prmDSPORDER As String = "@DSPORDER"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '---MTM_ASST2_ITM---)

    'Item names
    '---MTM_ASST2_ITM---(
    Public Const itmITEM_CD As String = "ITEM_CD"
    Public Const itmITEM_NM As String = "ITEM_NM"
    Public Const itmITEM_RNM As String = "ITEM_RNM"
    Public Const itmITEM_TYPE As String = "ITEM_TYPE"
    Public Const itmSPT_FIELD_NM As String = "SPT_FIELD_NM"
    Public Const itmSTANDARD_ITEM_NM As String = "STANDARD_ITEM_NM"
    Public Const itmDSPORDER As String = "DSPORDER"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    '---MTM_ASST2_ITM---)

    'Select文
    '---MTM_ASST2_ITM---(
    Public Const sqlSelect_Asst2_Itm As String = _
        "SELECT ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER FROM MTM_ASST2_ITM"
    '---MTM_ASST2_ITM---)

    '---MTM_ASST2_ITM---(
    Public Const sqlSelAsst2Itm As String = _
        "SELECT ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER FROM MTM_ASST2_ITM ORDER BY ITEM_CD"
    ''' <summary>
    ''' DSPORDER ties are broken by ITEM_CD, so equal display orders still give a repeatable list.
    ''' </summary>
    Public Const sqlSelAsst2ItmDspOrder As String = _
    "SELECT ITEM_CD, ITEM_NM, ITEM_RNM, ITEM_TYPE, SPT_FIELD_NM, STANDARD_ITEM_NM, DSPORDER FROM MTM_ASST2_ITM ORDER BY DSPORDER, ITEM_CD"
    '---MTM_ASST2_ITM---)

End Class

''' <summary>
''' Only TAB_NM is kept because both tab SELECTs return only that column, and the tab code is passed
''' in rather than read back.
''' </summary>
Public NotInheritable Class datMTM_ASST_TAB
    Public TAB_NM As String = Nothing       'タブ名称
End Class

Public Class sqlMTM_ASST_TAB

    'SQL parameter
    '---MTM_ASST_TAB---(
    Public Const prmTAB_CD As String = "@TAB_CD"
    Public Const prmTAB_NM As String = "@TAB_NM"
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
    '---MTM_ASST_TAB---)

    'Item names
    '---MTM_ASST_TAB---(
    Public Const itmTAB_CD As String = "TAB_CD"
    ''' <summary>
    ''' This is the column to read from the result of either tab SELECT.
    ''' </summary>
    Public Const itmTAB_NM As String = "TAB_NM"
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"
    '---MTM_ASST_TAB---)

    'Select文
    '---MTM_ASST_TAB---(
    Public Const sqlSelect_AsstTab_Itm As String = _
        "SELECT TAB_NM FROM MTM_ASST_TAB"
    '---MTM_ASST_TAB---)

    '---MTM_ASST_TAB---(
    Public Const sqlSelAsstTabItm As String = _
        "SELECT TAB_NM FROM MTM_ASST_TAB " & _
        "WHERE TAB_CD =@TAB_CD"
    '---MTM_ASST_TAB---)

End Class

''' <summary>
''' Holds one MTM_ADDRESS row in the column order of the sqlMTM_ADDRESS statements; the three _CD
''' fields together are the key that sqlMTM_ADDRESS_OneRec filters on.
''' </summary>
Public NotInheritable Class datMTM_ADDRESS_OneRec
    Public PREFECTURE_CD As String = Nothing        '都道府県コード
    Public MUNICIPALITY_CD As String = Nothing      '市区町村コード
    Public DISTRICT_CD As String = Nothing          '所属地区コード
    Public PREFECTURE_NM As String = Nothing        '都道府県名称
    Public MUNICIPALITY_NM As String = Nothing      '市区町村名称
    Public DISTRICT_NM As String = Nothing          '所属地区の名称
    ''' <summary>
    ''' Several address rows can share one postal code, which is why sqlMTM_ADDRESS_Zip returns a
    ''' sorted list rather than one row.
    ''' </summary>
    Public ZIP_CD As String = Nothing               '郵便番号
    Public AREA_CD As String = Nothing              '代表者住所コード
End Class

''' <summary>
''' Has the five fields of datMTM_CAUSE_GRP_OneRec plus EXOGENOUS_4DIGS_CD; sqlMTM_CAUSE_GRP_OneRec
''' selects only those five, so filling this type from that query leaves EXOGENOUS_4DIGS_CD as
''' Nothing.
''' </summary>
Public NotInheritable Class datMTM_CAUSE_GRP_OneRecAdd
    Public CAUSE_GRP_CD As String = Nothing             '原死因エリアコード
    Public CAUSE_GRP_NM As String = Nothing             '原死因エリア名称
    Public CAUSE_L_GRP_CD As String = Nothing           '原死因大分類コード
    Public CAUSE_4GRP_PTN As String = Nothing           '原死因4分類パターン
    Public DEATH_GRP_CD As String = Nothing             '死因グループコード
    Public EXOGENOUS_4DIGS_CD As String = Nothing       '外因死の4桁コード
End Class

''' <summary>
''' Its five fields match, one to one and in order, the columns returned by sqlMTM_CAUSE_GRP_OneRec.
''' </summary>
Public NotInheritable Class datMTM_CAUSE_GRP_OneRec
    Public CAUSE_GRP_CD As String = Nothing
    Public CAUSE_GRP_NM As String = Nothing
    Public CAUSE_L_GRP_CD As String = Nothing
    Public CAUSE_4GRP_PTN As String = Nothing
    Public DEATH_GRP_CD As String = Nothing
End Class

''' <summary>
''' Unlike the other master records here, this one also carries the last-update user and time
''' columns.
''' </summary>
Public NotInheritable Class datMTM_DEATH_LCT_OneRec
    Public DEATH_LCT_CD As String = Nothing             '死亡場所コード
    Public DEATH_LCT_NM As String = Nothing             '死亡場所名称
    Public DEATH_LCT_RNM As String = Nothing            '死亡場所略名称
    Public FIXED_CD As String = Nothing                 '固定コード
    Public DSPORDER As Integer = Nothing                '表示順序
    Public LASTUPDUSER_CD As String = Nothing           '最終更新者コード
    ''' <summary>
    ''' A Date given Nothing holds the type's minimum value, not a null, so a check for "not set"
    ''' must compare against that value.
    ''' </summary>
    Public LASTUPD_DT As Date = Nothing           '最終更新日時
End Class

''' <summary>
''' Holds one disease master row: codes for several grouping levels, receipt-system fields, display
''' flags and last-update columns.
''' </summary>
Public NotInheritable Class datMTM_DISEASE_OneRec
    Public MNG_DIV As String = Nothing                      '管理区分
    ''' <summary>
    ''' MNG_NO is an Integer while DESTINATION_DISEASE_MNG_NO below is a String, so copying one into
    ''' the other needs a conversion.
    ''' </summary>
    Public MNG_NO As Integer = Nothing                      '管理番号
    Public DISEASE_NM As String = Nothing                   '疾病名
    Public DISEASE_KNM As String = Nothing                  '疾病カナ名
    Public ICD10_CD As String = Nothing                     'ICD10コード
    Public L_GRP_CD As String = Nothing                     '大分類用グループコード
    Public M_GRP_CD As String = Nothing                     '中分類用グループコード
    Public S_GRP_CD As String = Nothing                     '小分類用グループコード
    Public GRP300_CD As String = Nothing                    '300項目用グループコード
    Public A_GRP_CD As String = Nothing                     'Aグループコード
    Public B_GRP_CD As String = Nothing                     'Bグループコード
    Public C_GRP_CD As String = Nothing                     'Cグループコード
    Public DEATH_GRP_CD As String = Nothing                 '死因グループコード
    Public ICD10_PLURAL_GRP_CD As String = Nothing          'ICD10複数対応コード
    Public ADOPTION_DIV As String = Nothing                 '採用区分
    Public DISEASE_EXCHANGE_CD As String = Nothing          '病名簡略化コード
    Public ICD10_ACCURACY As String = Nothing               'ICDコードの正確性
    Public PLURAL_ICD_CANDIDATE As String = Nothing         '複数ICDコード候補設定
    Public RECEIPT_CD As String = Nothing                   'レセプト電算処理システムコード
    Public RECEIPT_SPT_NM As String = Nothing               'レセプト電算処理システム支援名
    Public RECEIPT_SPT_ACCURACY As String = Nothing         'レセプト電算処理システムコード正確性
    Public SINGLE_UNUSE_DIV As String = Nothing             '単独使用区分
    Public EXCLUDE_INSURANCE_DIV As String = Nothing        '保険者別除外区分
    ''' <summary>
    ''' The hide and group display flags are Integers that read 0 when not filled, the same value an
    ''' explicit 0 from the database would give.
    ''' </summary>
    Public NONDSP_FLG As Integer = Nothing                  '非表示フラグ
    Public DSP_GRP1_FLG As Integer = Nothing                'グループ１表示フラグ
    Public DSP_GRP2_FLG As Integer = Nothing                'グループ２表示フラグ
    Public DSP_GRP3_FLG As Integer = Nothing                'グループ３表示フラグ
    Public DSP_GRP4_FLG As Integer = Nothing                'グループ４表示フラグ
    Public DSP_GRP5_FLG As Integer = Nothing                'グループ５表示フラグ
    Public ABBREVIATION As String = Nothing                 '略称
    Public HSP_DISEASE_CD As String = Nothing               '病院病名コードコード
    ''' <summary>
    ''' UPDATE_DT is kept as text with no date parsing, while LASTUPD_DT below is a real Date.
    ''' </summary>
    Public UPDATE_DT As String = Nothing                    '更新日付
    Public CHANGE_HISTORY_NO As String = Nothing            '変更歴番号
    Public DESTINATION_DISEASE_MNG_NO As String = Nothing   '変更後の管理番号
    Public LASTUPDUSER_CD As String = Nothing               '最終更新者コード
    Public LASTUPD_DT As Date = Nothing                     '最終更新日時 

End Class

''' <summary>
''' Repeats every field of datMTM_DISEASE_OneRec in the same order and adds eight group names; both
''' classes are NotInheritable and share no base, so converting one to the other means copying field
''' by field.
''' </summary>
Public NotInheritable Class datMTM_DISEASE_PLUS_OneRec      'MTM_DISEASE + 
    Public MNG_DIV As String = Nothing                      '管理区分
    Public MNG_NO As Integer = Nothing                      '管理番号
    Public DISEASE_NM As String = Nothing                   '疾病名
    Public DISEASE_KNM As String = Nothing                  '疾病カナ名
    Public ICD10_CD As String = Nothing                     'ICD10コード
    Public L_GRP_CD As String = Nothing                     '大分類用グループコード
    Public M_GRP_CD As String = Nothing                     '中分類用グループコード
    Public S_GRP_CD As String = Nothing                     '小分類用グループコード
    Public GRP300_CD As String = Nothing                    '300項目用グループコード
    Public A_GRP_CD As String = Nothing                     'Aグループコード
    Public B_GRP_CD As String = Nothing                     'Bグループコード
    Public C_GRP_CD As String = Nothing                     'Cグループコード
    Public DEATH_GRP_CD As String = Nothing                 '死因グループコード
    Public ICD10_PLURAL_GRP_CD As String = Nothing          'ICD10複数対応コード
    Public ADOPTION_DIV As String = Nothing                 '採用区分
    Public DISEASE_EXCHANGE_CD As String = Nothing          '病名簡略化コード
    Public ICD10_ACCURACY As String = Nothing               'ICDコードの正確性
    Public PLURAL_ICD_CANDIDATE As String = Nothing         '複数ICDコード候補設定
    Public RECEIPT_CD As String = Nothing                   'レセプト電算処理システムコード
    Public RECEIPT_SPT_NM As String = Nothing               'レセプト電算処理システム支援名
    Public RECEIPT_SPT_ACCURACY As String = Nothing         'レセプト電算処理システムコード正確性
    Public SINGLE_UNUSE_DIV As String = Nothing             '単独使用区分
    Public EXCLUDE_INSURANCE_DIV As String = Nothing        '保険者別除外区分
    Public NONDSP_FLG As Integer = Nothing                  '非表示フラグ
    Public DSP_GRP1_FLG As Integer = Nothing                'グループ１表示フラグ
    Public DSP_GRP2_FLG As Integer = Nothing                'グループ２表示フラグ
    Public DSP_GRP3_FLG As Integer = Nothing                'グループ３表示フラグ
    Public DSP_GRP4_FLG As Integer = Nothing                'グループ４表示フラグ
    Public DSP_GRP5_FLG As Integer = Nothing                'グループ５表示フラグ
    Public ABBREVIATION As String = Nothing                 '略称
    Public HSP_DISEASE_CD As String = Nothing               '病院病名コードコード
    Public UPDATE_DT As String = Nothing                    '更新日付
    Public CHANGE_HISTORY_NO As String = Nothing            '変更歴番号
    Public DESTINATION_DISEASE_MNG_NO As String = Nothing   '変更後の管理番号
    Public LASTUPDUSER_CD As String = Nothing               '最終更新者コード
    Public LASTUPD_DT As Date = Nothing                     '最終更新日時 
    ''' <summary>
    ''' These names pair with the L_GRP_CD, M_GRP_CD, S_GRP_CD, GRP300_CD, A_GRP_CD, B_GRP_CD,
    ''' C_GRP_CD and DEATH_GRP_CD fields above; nothing in this class looks them up, so whatever
    ''' fills the record must supply them.
    ''' </summary>
    Public L_GRP_NM As String = Nothing
    Public M_GRP_NM As String = Nothing
    Public S_GRP_NM As String = Nothing
    Public GRP300_NM As String = Nothing
    Public A_GRP_NM As String = Nothing
    Public B_GRP_NM As String = Nothing
    Public C_GRP_NM As String = Nothing
    Public DEATH_GRP_NM As String = Nothing

End Class
