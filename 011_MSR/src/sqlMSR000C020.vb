''' <summary>
''' Holds a query that lists codes and short names from MTM_LENDITEM, skipping rows whose
''' LENDITEM_NM is an empty string. It also holds the column keys for reading that result, and the
''' name key maps to the selected LENDITEM_RNM column.
''' </summary>
Public NotInheritable Class sqlMSR000C020

#Region "検索結果データテーブル"

#Region "社会保険情報(MTM_LENDITEM)"
    ''' <summary>出力欄項目コード</summary>
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    ''' <summary>出力欄項目名</summary>
    Public Const itmLENDITEM_NM As String = "LENDITEM_RNM"
#End Region
#End Region

#Region "検索結果データテーブル"
    ''' <summary>SELECT文:社会保険情報 </summary>
    Public Const sqlSel_MTM_LENDITEM As String = "SELECT LENDITEM_CD" & _
                                                           ",LENDITEM_RNM " & _
                                                   " FROM MTM_LENDITEM" & _
                                                  " WHERE LENDITEM_NM <> ''"
#End Region

End Class
