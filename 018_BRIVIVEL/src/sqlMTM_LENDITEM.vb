Public NotInheritable Class sqlMTM_LENDITEM
'********************************************************************************
'定型構文クラス
'機能：貸出項目マスタテーブルのアクセス文字列とパラメータを保持する
'作成日：2010.05.20
'更新日：
'********************************************************************************

    ''項目

    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    Public Const itmLENDITEM_NM As String = "LENDITEM_NM"
    Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"
    Public Const itmUNIT_CD As String = "UNIT_CD"
    ''' <summary>
    ''' In sqlSelAll this column is text built by CONVERT style 111, in yyyy/mm/dd form, or an empty
    ''' string in place of NULL. In sqlSelLendItemOneRec it keeps its stored type and can be NULL,
    ''' so a reader filling the String field must handle both forms.
    ''' </summary>
    Public Const itmHSP1_RECORD1_START_DT As String = "HSP1_RECORD1_START_DT"
    Public Const itmCOLOR_CD_R As String = "COLOR_CD_R"
    Public Const itmCOLOR_CD_G As String = "COLOR_CD_G"
    Public Const itmCOLOR_CD_B As String = "COLOR_CD_B"

	''引数

	Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"


	''SQL文字列
	''全件取得用

	Public Const sqlSelAll As String _
			= "SELECT" _
			& " LENDITEM_CD" _
			& "    ,LENDITEM_NM" _
			& "    ,LENDITEM_RNM" _
			& "    ,UNIT_CD" _
			& "    ,CASE WHEN HSP1_RECORD1_START_DT IS NULL" _
			& "      THEN ''" _
			& "      ELSE CONVERT(varchar, HSP1_RECORD1_START_DT, 111)" _
			& "     END AS HSP1_RECORD1_START_DT" _
			& "    ,COLOR_CD_R" _
			& "    ,COLOR_CD_G" _
			& "    ,COLOR_CD_B" _
			& " FROM MTM_LENDITEM" _
			& " ORDER BY LENDITEM_CD"

	''１件取得用

	Public Const sqlSelLendItemOneRec As String _
			= "SELECT" _
			& " LENDITEM_CD,LENDITEM_NM,LENDITEM_RNM," _
			& " UNIT_CD,HSP1_RECORD1_START_DT," _
			& " COLOR_CD_R,COLOR_CD_G,COLOR_CD_B" _
			& " FROM MTM_LENDITEM" _
			& " WHERE LENDITEM_CD=@LENDITEM_CD"

End Class
