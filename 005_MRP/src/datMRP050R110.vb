''' <summary>
''' Key fields of one list row. The numeric keys start at 0 and the string keys start at Nothing
''' until the caller sets them.
''' </summary>
Public NotInheritable Class datMRP050R110

#Region "項目"
    ''' <summary>一覧データキー情報設定用の変数</summary>
    ''' <remarks>一覧データキー情報設定用</remarks>
    Public PATIENT_NO As String = Nothing
    Public HSP_HISTORY_NO As Integer = 0
    Public CH_NO As Integer = 0
    Public INFO_ITEM_NO As String = Nothing
    ''' <summary>担当枠</summary>
    ''' <value>検索条件<br/>
    ''' データ型：List(Of String)</value>
    ''' <returns>検索条件<br/>
    ''' データ型：List(Of String)</returns>
    ''' <remarks></remarks>
    Public DETAILS As List(Of String) = Nothing

    ''' <summary>主担当ドクター取得・設定</summary>
    ''' <value>主担当ドクター値のデータ型：数値</value>
    ''' <returns>主担当ドクター値のデータ型：数値</returns>
    ''' <remarks></remarks>
    Public MAIN_DPM_FLG As Integer = 0

#End Region

End Class
