Option Strict On
Option Explicit On

''' <summary>
''' 施設情報検索一覧データ構造体
''' </summary>
Public NotInheritable Class datXMS040F010_Rec
    ''' <summary>施設コード</summary>
    Public HSP_CD As String
    ''' <summary>施設名</summary>
    Public HSP_NM As String
    ''' <summary>郵便番号</summary>
    Public ZIP_CD As String
    ''' <summary>住所</summary>
    Public ADDRESS As String
    ''' <summary>担当医師</summary>
    Public DPM_NM As String
    ''' <summary>電話番号</summary>
    Public TELNUMBER As String
    ''' <summary>FAX番号</summary>
    Public FAXNUMBER As String
    ''' <summary>病床数</summary>
    Public BEDCOUNT As Int32
End Class
