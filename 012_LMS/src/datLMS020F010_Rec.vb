''' <summary>
''' One row of LTM_MNGITEM as LMS020F010 reads it before saving (the key and names; the caller only counts the rows).
''' Field names match the column names of the SELECT in LMS020F010.UpdateAndDelete.vb (UpdLTM_MNGITEM).
''' </summary>
Public NotInheritable Class datLMS020F010_Rec
    Public MNGITEM_CD As String                     '管理物コード
    Public MNGITEM_NM As String                     '管理物名称
    Public MNGITEM_RNM As String                    '管理物略称
    Public MNGITEM_GRP_CD As String                 '管理物グループコード
End Class
