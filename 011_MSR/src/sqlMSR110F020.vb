''' <summary>
''' Holds SQL text that reads item rows from MTM_ASST2_ITM for the item selection. The query returns
''' only rows whose ITEM_NM is neither empty nor NULL, because a NULL comparison is never true. Rows
''' come back ordered by DSPORDER, with ITEM_CD breaking ties. The item constants name columns of
''' that result, so callers can read fields by name.
''' </summary>
Public NotInheritable Class sqlMSR110F020

    '  ************************************************************************
    '  *  System Name    : XMTB-02
    '  *  Program ID     : sqlMSR110F020
    '  *  Program Name   : からSQLコマンドテキスト取得を行うクラス
    '  *  Creation Date  : 2009/04/01
    '  ************************************************************************

#Region "クエリー項目定数定義"

    ''' <summary>
    ''' These four names match columns returned by sqlSel_Asst2ITM. ITEM_NM and DSPORDER are
    ''' selected or sorted on but have no constant here.
    ''' </summary>
    Public Const itmSPT_FIELD_NM As String = "SPT_FIELD_NM"
    Public Const itmITEM_TYPE As String = "ITEM_TYPE"
    Public Const itmITEM_CD As String = "ITEM_CD"
    Public Const itmITEM_RNM As String = "ITEM_RNM"

#End Region

#Region "SQLコマンドテキスト"


#Region "項目選択(申送り事項2)"
    '項目選択(申送り事項2)

    Public Const sqlSel_Asst2ITM As String = _
                   " SELECT" & _
                   "   ITEM_CD" & _
                   "  ,ITEM_NM" & _
                   "  ,ITEM_RNM" & _
                   "  ,ITEM_TYPE" & _
                   "  ,SPT_FIELD_NM" & _
                   " FROM MTM_ASST2_ITM" & _
                   " WHERE ITEM_NM<> ''" & _
                   " ORDER BY" & _
                   "   DSPORDER" & _
                   "  ,ITEM_CD"

#End Region


#End Region


End Class
