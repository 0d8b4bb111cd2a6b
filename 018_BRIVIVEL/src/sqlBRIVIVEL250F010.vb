''' <summary>
''' Query texts for the division and division group lists of one management item.
''' </summary>
Public Class sqlBRIVIVEL250F010

    ''' <summary>
    ''' The DIV1 and DIV2 queries alias their columns to DIV_GRP_CD, DIV_GRP_NM and so on, so one
    ''' set of item names reads either level.
    ''' </summary>
    Public Const itmMNGITEM_CD As String = "MNGITEM_CD"
    Public Const itmDIV_GRP_CD As String = "DIV_GRP_CD"
    Public Const itmDIV_GRP_NM As String = "DIV_GRP_NM"
    Public Const itmDIV_GRP_RNM As String = "DIV_GRP_RNM"
    Public Const itmDSPORDER As String = "DSPORDER"

    Public Const prmMNGITEM_CD As String = "@MNGITEM_CD"

    '大区分グループ一覧表取得
    Public Const sqlSelDiv1GrpListAll As String = _
        "SELECT MNGITEM_CD, DIV1_GRP_CD AS DIV_GRP_CD, DIV1_GRP_NM AS DIV_GRP_NM, DIV1_GRP_RNM AS DIV_GRP_RNM, DSPORDER" _
      & " FROM LTM_DIV1_GRP" _
      & " WHERE MNGITEM_CD = @MNGITEM_CD ORDER BY DSPORDER, DIV1_GRP_CD"

    ''' <summary>
    ''' The group code is a second sort key, so rows with equal DSPORDER keep a fixed order.
    ''' </summary>
    Public Const sqlSelDiv2GrpListAll As String = _
        "SELECT MNGITEM_CD, DIV2_GRP_CD AS DIV_GRP_CD, DIV2_GRP_NM AS DIV_GRP_NM, DIV2_GRP_RNM AS DIV_GRP_RNM, DSPORDER" _
      & " FROM LTM_DIV2_GRP" _
      & " WHERE MNGITEM_CD = @MNGITEM_CD ORDER BY DSPORDER, DIV2_GRP_CD"

    '大区分一覧表取得
    Public Const sqlSelDiv1ListAll As String = _
        "SELECT MNGITEM_CD, DIV1_CD AS DIV_CD, DIV1_NM AS DIV_NM, DIV1_RNM AS DIV_RNM" _
      & ", DIV1_GRP_CD AS DIV_GRP_CD, DSPORDER, FIXED_CD1" _
      & " FROM LTM_DIV1" _
      & " WHERE MNGITEM_CD = @MNGITEM_CD ORDER BY DSPORDER, DIV1_CD"

    ''' <summary>
    ''' This has the same shape as the DIV1 list, so code that reads DIV_CD and DIV_NM works for
    ''' both.
    ''' </summary>
    Public Const sqlSelDiv2ListAll As String = _
        "SELECT MNGITEM_CD, DIV2_CD AS DIV_CD, DIV2_NM AS DIV_NM, DIV2_RNM AS DIV_RNM" _
      & ", DIV2_GRP_CD AS DIV_GRP_CD, DSPORDER, FIXED_CD1" _
      & " FROM LTM_DIV2" _
      & " WHERE MNGITEM_CD = @MNGITEM_CD ORDER BY DSPORDER, DIV2_CD"

End Class
