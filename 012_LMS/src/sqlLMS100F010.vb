''' <summary>
''' Holds the parameter names and SQL texts for LTM_LENDFREEITEM, whose titles datLMS100F010_Rec
''' carries. sqlSel_All reads the title columns of every row. sqlUpd has no WHERE clause, so it
''' writes the same twelve titles and audit values into every row of the table.
''' </summary>
Public Class sqlLMS100F010
    '*************************************
    '   Const宣言：SQL文 パラメータ宣言
    '*************************************

    Public Const prmLENDCMB1TITLE_NM As String = "@LENDCMB1TITLE_NM"
    ''' <summary>
    ''' The SQL texts below spell these parameter names inline. Renaming a constant here does not
    ''' change the statement text.
    ''' </summary>
    Public Const prmLENDCMB1TITLE_RNM As String = "@LENDCMB1TITLE_RNM"
    Public Const prmLENDCMB2TITLE_NM As String = "@LENDCMB2TITLE_NM"
    Public Const prmLENDCMB2TITLE_RNM As String = "@LENDCMB2TITLE_RNM"
    Public Const prmLENDTEXT1TITLE_NM As String = "@LENDTEXT1TITLE_NM"
    Public Const prmLENDTEXT1TITLE_RNM As String = "@LENDTEXT1TITLE_RNM"
    Public Const prmLENDTEXT2TITLE_NM As String = "@LENDTEXT2TITLE_NM"
    Public Const prmLENDTEXT2TITLE_RNM As String = "@LENDTEXT2TITLE_RNM"
    Public Const prmLENDCHK1TITLE_NM As String = "@LENDCHK1TITLE_NM"
    Public Const prmLENDCHK1TITLE_RNM As String = "@LENDCHK1TITLE_RNM"
    Public Const prmLENDCHK2TITLE_NM As String = "@LENDCHK2TITLE_NM"
    Public Const prmLENDCHK2TITLE_RNM As String = "@LENDCHK2TITLE_RNM"
    ''' <summary>
    ''' sqlUpd sets LASTUPDUSER_CD and LASTUPD_DT together with the titles, so both must be bound on
    ''' each update.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '定数マスタのUPDATE
    Public Const sqlUpd As String = _
        "UPDATE LTM_LENDFREEITEM SET " _
      & "LENDCMB1TITLE_NM=@LENDCMB1TITLE_NM," _
      & "LENDCMB1TITLE_RNM=@LENDCMB1TITLE_RNM," _
      & "LENDCMB2TITLE_NM=@LENDCMB2TITLE_NM," _
      & "LENDCMB2TITLE_RNM=@LENDCMB2TITLE_RNM," _
      & "LENDTEXT1TITLE_NM=@LENDTEXT1TITLE_NM," _
      & "LENDTEXT1TITLE_RNM=@LENDTEXT1TITLE_RNM," _
      & "LENDTEXT2TITLE_NM=@LENDTEXT2TITLE_NM," _
      & "LENDTEXT2TITLE_RNM=@LENDTEXT2TITLE_RNM," _
      & "LENDCHK1TITLE_NM=@LENDCHK1TITLE_NM," _
      & "LENDCHK1TITLE_RNM=@LENDCHK1TITLE_RNM," _
      & "LENDCHK2TITLE_NM=@LENDCHK2TITLE_NM," _
      & "LENDCHK2TITLE_RNM=@LENDCHK2TITLE_RNM," _
      & "LASTUPDUSER_CD=@LASTUPDUSER_CD," _
      & "LASTUPD_DT=@LASTUPD_DT"

    '定数マスタのDATA取得（全件）
    Public Const sqlSel_All As String = _
          "SELECT LENDCMB1TITLE_NM,LENDCMB1TITLE_RNM,LENDCMB2TITLE_NM," _
    & "LENDCMB2TITLE_RNM,LENDTEXT1TITLE_NM,LENDTEXT1TITLE_RNM,LENDTEXT2TITLE_NM,LENDTEXT2TITLE_RNM," _
    & "LENDCHK1TITLE_NM,LENDCHK1TITLE_RNM,LENDCHK2TITLE_NM,LENDCHK2TITLE_RNM,LENDCMB2TITLE_NM,LENDCMB2TITLE_RNM " _
    & "FROM LTM_LENDFREEITEM"


End Class
