' Holds three column-name constants for reading staff and staff-division values; it has no query
' text or parameter names.
Option Explicit On

Public Class sqlBRIVIVEL080F030

    '-------------------------------------------------------------------------------
    ' 画面項目定数 
    '-------------------------------------------------------------------------------

    Public Const itmSTAFF_CD As String = "STAFF_CD" 'スタッフコード
    Public Const itmSTAFFDIV_CD As String = "STAFFDIV_CD" 'スタッフ区分コード
    Public Const itmSTAFFDIV_NM As String = "STAFFDIV_NM" 'スタッフ区分名称
End Class
