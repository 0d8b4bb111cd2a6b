' Supplies the SQL and parameter names for reading and rewriting facility details in XTM_HSPNAME.
' Neither statement has a WHERE clause, so sqlSel_All returns every row and sqlUpd writes the same
' values into every row. The column ADDRESS_NM is read back as ADDRESS and written from @ADDRESS,
' matching the ADDRESS field of datXMS040F010_Rec.
Imports System.Data.SqlClient
Public Class sqlXMS040F010
#Region " パラメータ定数 "
    ''' <summary>HSP_CD(@HSP_CD)</summary>
    Public Const prmHSP_CD As String = "@HSP_CD"
    ''' <summary>HSP_NM(@HSP_NM)</summary>
    Public Const prmHSP_NM As String = "@HSP_NM"
    ''' <summary>ZIP_CD(@ZIP_CD)</summary>
    Public Const prmZIP_CD As String = "@ZIP_CD"
    ''' <summary>ADDRESS(@ADDRESS)</summary>
    Public Const prmADDRESS As String = "@ADDRESS"
    ''' <summary>DPM_NM(@DPM_NM)</summary>
    Public Const prmDPM_NM As String = "@DPM_NM"
    ''' <summary>TELNUMBER(@TELNUMBER)</summary>
    Public Const prmTELNUMBER As String = "@TELNUMBER"
    ''' <summary>FAXNUMBER(@FAXNUMBER)</summary>
    Public Const prmFAXNUMBER As String = "@FAXNUMBER"
    ''' <summary>BEDCOUNT(@BEDCOUNT)</summary>
    Public Const prmBEDCOUNT As String = "@BEDCOUNT"
    ''' <summary>LASTUPDUSER_CD(@LASTUPDUSER_CD)</summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>LASTUPD_DT(@LASTUPD_DT)</summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"
#End Region

#Region " 更新 "
    '更新SQL
    ''' <summary>UPDATE文</summary>
    Public Const sqlUpd As String _
        = "UPDATE XTM_HSPNAME" _
        & " SET HSP_CD=" & prmHSP_CD _
        & ",HSP_NM=" & prmHSP_NM _
        & ",ZIP_CD=" & prmZIP_CD _
        & ",ADDRESS_NM=" & prmADDRESS _
        & ",DPM_NM=" & prmDPM_NM _
        & ",TELNUMBER=" & prmTELNUMBER _
        & ",FAXNUMBER=" & prmFAXNUMBER _
        & ",BEDCOUNT=" & prmBEDCOUNT _
        & ",LASTUPDUSER_CD=" & prmLASTUPDUSER_CD _
        & ",LASTUPD_DT=" & prmLASTUPD_DT
#End Region

#Region " 参照 "
    ''' <summary>SELECT文</summary>
    Public Const sqlSel_All As String _
      = "SELECT HSP_CD" _
      & ",HSP_NM" _
      & ",ZIP_CD,ADDRESS_NM AS ADDRESS" _
      & ",DPM_NM" _
      & ",TELNUMBER" _
      & ",FAXNUMBER" _
      & ",BEDCOUNT" _
      & " FROM XTM_HSPNAME"
#End Region

End Class
