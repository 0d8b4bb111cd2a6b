''' <summary>
''' 検索条件指定画面のSQLクラス
''' </summary>
''' <remarks></remarks>
Public Class sqlMSR010C100

#Region "一覧"
    ''' <summary>検索区分</summary>
    Public Const itmMNG_DIV As String = "MNG_DIV"
    ''' <summary>登録No</summary>
    Public Const itmMNG_NO As String = "MNG_NO"
    ''' <summary>条件タイトル</summary>
    Public Const itmSEARCH_CND_TITLE As String = "SEARCH_CND_TITLE"
    ''' <summary>一覧表取得</summary>
    Public Const selList As String = "SELECT MNG_DIV" & _
                                          ",MNG_NO" & _
                                          ",SEARCH_CND_TITLE" & _
                                     " FROM MTM_SEARCH_CND_TITLE" & _
                                 " ORDER BY MNG_DIV" & _
                                          ",MNG_NO"
#End Region

#Region "WHERE句"
    ''' <summary>検索区分</summary>
    Public Const prmMNG_DIV As String = "@MNG_DIV"
    ''' <summary>登録No</summary>
    Public Const prmMNG_NO As String = "@MNG_NO"
#End Region

#Region "項目、抽出条件取得"
    ''' <summary>テーブルコード</summary>
    Public Const itmTABLE_CD As String = "TABLE_CD"
    ''' <summary>テーブル名</summary>
    Public Const itmTABLE_NM As String = "TABLE_NM"
    ''' <summary>フィールド名</summary>
    Public Const itmFIELD_NM As String = "FIELD_NM"
    ''' <summary>データ項目型</summary>
    Public Const itmDATA_TYPE As String = "DATA_TYPE"
    ''' <summary>判断記号</summary>
    Public Const itmJUDGMENT As String = "JUDGMENT"
    ''' <summary>フィールド表示名</summary>
    Public Const itmFIELDDSP_NM As String = "FIELDDSP_NM"
    ''' <summary>検索方法</summary>
    Public Const itmSEARCH_METHOD As String = "SEARCH_METHOD"
    ''' <summary>検索方法１</summary>
    Public Const itmSEARCH_METHOD1 As String = "SEARCH_METHOD1"
    ''' <summary>検索方法２</summary>
    Public Const itmSEARCH_METHOD2 As String = "SEARCH_METHOD2"
    ''' <summary>コントロール型</summary>
    Public Const itmCTL_TYPE As String = "CTL_TYPE"
    ''' <summary>コントロールの設定値（上）</summary>
    Public Const itmCTL_SET1 As String = "CTL_SET1"
    ''' <summary>コントロールの設定値（中）</summary>
    Public Const itmCTL_SET2 As String = "CTL_SET2"
    ''' <summary>コントロールの設定値（下）</summary>
    Public Const itmCTL_SET3 As String = "CTL_SET3"
    ''' <remarks>
    ''' 「検索条件登録MST(6639)」
    ''' 「検索抽出項目(MTM_SEARCH_DISPOSAL_CND)」から検索作成時の項目リストに表示する項目を取得します
    ''' </remarks>
    Public Const selItem As String = "SELECT TOP 12 c.TABLE_CD" & _
                                                 ",t.TABLE_NM" & _
                                                 ",f.FIELD_NM" & _
                                                 ",f.DATA_TYPE" & _
                                                 ",c.JUDGMENT" & _
                                                 ",c.FIELDDSP_NM" & _
                                                 ",c.SEARCH_METHOD" & _
                                                 ",c.SEARCH_METHOD1" & _
                                                 ",c.SEARCH_METHOD2" & _
                                                 ",f.CTL_TYPE" & _
                                                 ",f.CTL_SET1" & _
                                                 ",f.CTL_SET2" & _
                                                 ",f.CTL_SET3" & _
                                             " FROM MTM_SEARCH_DISPOSAL_CND AS c" & _
                                             "      LEFT JOIN MTM_SEARCH_TABLE AS t ON c.TABLE_CD = t.TABLE_CD" & _
                                             "      LEFT JOIN MTM_SEARCH_FIELD AS f ON c.TABLE_CD = f.TABLE_CD" & _
                                                                             "                                     AND c.FIELD_CD = f.FIELD_CD" & _
                                             " WHERE c.MNG_DIV = @MNG_DIV" & _
                                             "   AND c.MNG_NO  = @MNG_NO" & _
                                             " ORDER BY c.SEARCH_CND_SERIAL_NO"

#End Region

End Class
