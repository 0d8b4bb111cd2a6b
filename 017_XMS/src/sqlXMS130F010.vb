' Provides the query, parameter names and result column names for listing medical agencies,
' optionally filtered by agency name. The query starts from MTM_MED_AGENCY and LEFT JOINs the
' group and area tables, so an agency whose group or area code has no match is still listed, with
' null group and area names. Both the agency and group tables carry DSPORDER, so each copy gets
' its own alias, GRP_DSPORDER and AG_DSPORDER, and is read back through the matching itm
' constants.
Imports System.Data.SqlClient
Public NotInheritable Class sqlXMS130F010

    ''' <summary>MED_AGENCY_CD(データセットアイテム項目)</summary>
    Public Const itmMED_AGENCY_CD As String = "MED_AGENCY_CD"

    ''' <summary>MED_AGENCY_NM(データセットアイテム項目)</summary>
    Public Const itmMED_AGENCY_NM As String = "MED_AGENCY_NM"

    ''' <summary>MED_AGENCY_GRP_CD(データセットアイテム項目)</summary>
    Public Const itmMED_AGENCY_GRP_CD As String = "MED_AGENCY_GRP_CD"

    ''' <summary>MED_AGENCY_GRP_NM(データセットアイテム項目)</summary>
    Public Const itmMED_AGENCY_GRP_NM As String = "MED_AGENCY_GRP_NM"

    ''' <summary>ZIP_CD(データセットアイテム項目)</summary>
    Public Const itmZIP_CD As String = "ZIP_CD"

    ''' <summary>AREA_CD(データセットアイテム項目)</summary>
    Public Const itmAREA_CD As String = "AREA_CD"

    ''' <summary>AREA_NM(データセットアイテム項目)</summary>
    Public Const itmAREA_NM As String = "AREA_NM"

    ''' <summary>ADDRESS_NM(データセットアイテム項目)</summary>
    Public Const itmADDRESS_NM As String = "ADDRESS_NM"

    ''' <summary>TELNUMBER(データセットアイテム項目)</summary>
    Public Const itmTELNUMBER As String = "TELNUMBER"

    ''' <summary>AG_DSPORDER(データセットアイテム項目)</summary>
    Public Const itmAG_DSPORDER As String = "AG_DSPORDER"

    ''' <summary>GRP_DSPORDER(データセットアイテム項目)</summary>
    Public Const itmGRP_DSPORDER As String = "GRP_DSPORDER"

#Region " パラメータ定数 "
    ''' <summary>MED_AGENCY_CD(@MED_AGENCY_CD)</summary>
    Public Const prmMED_AGENCY_CD As String = "@MED_AGENCY_CD"

    ''' <summary>MED_AGENCY_NM(@MED_AGENCY_NM)</summary>
    Public Const prmMED_AGENCY_NM As String = "@MED_AGENCY_NM"

    ''' <summary>MED_AGENCY_GRP_CD(@MED_AGENCY_GRP_CD)</summary>
    Public Const prmMED_AGENCY_GRP_CD As String = "@MED_AGENCY_GRP_CD"

    ''' <summary>ZIP_CD(@ZIP_CD)</summary>
    Public Const prmZIP_CD As String = "@ZIP_CD"

    ''' <summary>AREA_CD(@AREA_CD)</summary>
    Public Const prmAREA_CD As String = "@AREA_CD"

    ''' <summary>ADDRESS_NM(@ADDRESS_NM)</summary>
    Public Const prmADDRESS_NM As String = "@ADDRESS_NM"

    ''' <summary>TELNUMBER(@TELNUMBER)</summary>
    Public Const prmTELNUMBER As String = "@TELNUMBER"

    ''' <summary>DSPORDER(@DSPORDER)</summary>
    Public Const prmDSPORDER As String = "@DSPORDER"

#End Region

#Region " SQL "

    'Select後の結果のDSPORDER事業部"AS GRP_DSPORDER"、機関"AS AG_DSPORDER"と定義しているので
    '同名のDSPORDERを定義しようとすると重複エラーが発生、意図的にAG.とGRP.を記述している
    Public Const sqlMTM_MED_AGENCY As String _
        = "SELECT " _
            & "AG.MED_AGENCY_CD, " _
            & "AG.MED_AGENCY_NM, " _
            & " AG.MED_AGENCY_GRP_CD, " _
            & "GRP.MED_AGENCY_GRP_NM, " _
            & "GRP.DSPORDER AS GRP_DSPORDER, " _
            & "AG.ZIP_CD, " _
            & "AG.AREA_CD, " _
            & "AR.AREA_NM, " _
            & " AG.ADDRESS_NM, " _
            & "AG.TELNUMBER, " _
            & "AG.DSPORDER AS AG_DSPORDER " _
         & " FROM ((MTM_MED_AGENCY AG LEFT JOIN MTM_MED_AGENCY_GRP GRP ON AG.MED_AGENCY_GRP_CD=GRP.MED_AGENCY_GRP_CD ) LEFT JOIN MTM_AREA AR ON AG.AREA_CD=AR.AREA_CD ) " _
         & "WHERE " _
             & prmMED_AGENCY_NM & " IS NULL OR" _
             & " AG.MED_AGENCY_NM LIKE " & prmMED_AGENCY_NM & " " _
         & "ORDER BY MED_AGENCY_CD"

#End Region

End Class
