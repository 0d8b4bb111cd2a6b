''' <summary>
''' Holds one row of the eight columns that both sqlMTM_LENDITEM queries return, with strings null
''' and the colour parts 0 until filled.
''' </summary>
Public NotInheritable Class datMTM_LENDITEM
'*******************************************************************************
'定型 データセット定義
'機能：１レコード分のデータセットを型定義する
'作成日：2010.05.20
'更新日：
'*******************************************************************************

    Public LENDITEM_CD As String = Nothing
    Public LENDITEM_NM As String = Nothing
    Public LENDITEM_RNM As String = Nothing
    Public UNIT_CD As String = Nothing
    ''' <summary>
    ''' Kept as a String because sqlSelAll returns this column as yyyy/mm/dd text, or as an empty
    ''' string when the stored value is NULL.
    ''' </summary>
    Public HSP1_RECORD1_START_DT As String = Nothing
    Public COLOR_CD_R As Integer = Nothing
    Public COLOR_CD_G As Integer = Nothing
    Public COLOR_CD_B As Integer = Nothing

End Class
