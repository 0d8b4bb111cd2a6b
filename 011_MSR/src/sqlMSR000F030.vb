''' <summary>
''' Supplies the query that lists CSV output patterns for one screen code and unit code in PTN_NO
''' order, leaving out patterns numbered zero or below. It also supplies the parameter names and the
''' PTN_NO key for reading the result. PTN_NM is returned as well but has no key constant here.
''' </summary>
Public NotInheritable Class sqlMSR000F030

#Region "検索結果データテーブル"


#Region "パターン番号(PTN_NO)"
    ''' <summary>パターン番号</summary>
    Public Const itmPTN_NO As String = "PTN_NO"
#End Region

#End Region


#Region "CSVパターン(MTM_SEARCH_CSV_PATTERN)"
    ''' <summary>プログラムの画面CD</summary>
    Public Const prmSCREEN_CD As String = "@SCREEN_CD"
    ''' <summary>患者電子文書の場合に利用</summary>
    Public Const prmUNIT_CD As String = "@UNIT_CD"
    ''' <summary>SELECT文:CSVパターン </summary>
    Public Const sqlSel_CSV_P As String = "SELECT PTN_NO" & _
                                                ",PTN_NM " & _
                                          " FROM MTM_SEARCH_CSV_PATTERN" & _
                                         " WHERE SCREEN_CD = @SCREEN_CD" & _
                                          "   AND UNIT_CD   = @UNIT_CD" & _
                                           "   AND PTN_NO    > 0" & _
                                         " ORDER BY PTN_NO"

#End Region


End Class
