''' <summary>
''' Describes one header row of XTW_HEADER_WORK and the two statements that replace it. datHeader
''' carries one String field per table column, 71 in all: host and print ID, title, five comment
''' slots, DPM_NM, sixty generic STR slots and the last-update pair. sqlReport names the matching @
''' placeholders and holds two statements. sqlDelHeader removes the rows for one HOST_NM and PRT_ID
''' pair, and sqlInsHeader writes one row with all 71 values. Running the delete first with the same
''' pair leaves only the new header for that host and print ID.
''' </summary>
Public NotInheritable Class datHeader
    ''' <summary>
    ''' HOST_NM and PRT_ID together form the pair that sqlDelHeader deletes by, so rows written for
    ''' another host or another print ID are left alone.
    ''' </summary>
    Public HOST_NM As String = Nothing
    Public PRT_ID As String = Nothing
    ''' <summary>
    ''' Every field starts as Nothing, and nothing here fills in a default, so a field the caller
    ''' leaves unset stays Nothing.
    ''' </summary>
    Public TITLE_NM As String = Nothing
    Public COMMENT_TOP As String = Nothing
    Public COMMENT_LEFT As String = Nothing
    Public COMMENT_RIGHT As String = Nothing
    ''' <summary>
    ''' COMMENT1 and COMMENT2 follow the three positioned comments in the insert's lists, at
    ''' positions 7 and 8.
    ''' </summary>
    Public COMMENT1 As String = Nothing
    Public COMMENT2 As String = Nothing
    Public DPM_NM As String = Nothing
    Public STR1 As String = Nothing
    Public STR2 As String = Nothing
    Public STR3 As String = Nothing
    Public STR4 As String = Nothing
    Public STR5 As String = Nothing
    Public STR6 As String = Nothing
    Public STR7 As String = Nothing
    Public STR8 As String = Nothing
    Public STR9 As String = Nothing
    Public STR10 As String = Nothing
    Public STR11 As String = Nothing
    Public STR12 As String = Nothing
    Public STR13 As String = Nothing
    Public STR14 As String = Nothing
    Public STR15 As String = Nothing
    Public STR16 As String = Nothing
    Public STR17 As String = Nothing
    Public STR18 As String = Nothing
    Public STR19 As String = Nothing
    Public STR20 As String = Nothing
    Public STR21 As String = Nothing
    Public STR22 As String = Nothing
    Public STR23 As String = Nothing
    Public STR24 As String = Nothing
    Public STR25 As String = Nothing
    Public STR26 As String = Nothing
    Public STR27 As String = Nothing
    Public STR28 As String = Nothing
    Public STR29 As String = Nothing
    Public STR30 As String = Nothing
    Public STR31 As String = Nothing
    Public STR32 As String = Nothing
    Public STR33 As String = Nothing
    Public STR34 As String = Nothing
    Public STR35 As String = Nothing
    Public STR36 As String = Nothing
    Public STR37 As String = Nothing
    Public STR38 As String = Nothing
    Public STR39 As String = Nothing
    Public STR40 As String = Nothing
    Public STR41 As String = Nothing
    Public STR42 As String = Nothing
    Public STR43 As String = Nothing
    Public STR44 As String = Nothing
    Public STR45 As String = Nothing
    Public STR46 As String = Nothing
    Public STR47 As String = Nothing
    Public STR48 As String = Nothing
    Public STR49 As String = Nothing
    Public STR50 As String = Nothing
    Public STR51 As String = Nothing
    Public STR52 As String = Nothing
    Public STR53 As String = Nothing
    Public STR54 As String = Nothing
    Public STR55 As String = Nothing
    Public STR56 As String = Nothing
    Public STR57 As String = Nothing
    Public STR58 As String = Nothing
    Public STR59 As String = Nothing
    Public STR60 As String = Nothing
    Public LASTUPDUSER_CD As String = Nothing
    ''' <summary>
    ''' LASTUPD_DT is held as a String, so its format is whatever the caller puts in it; the
    ''' insert's text applies no conversion before writing it.
    ''' </summary>
    Public LASTUPD_DT As String = Nothing
End Class
''' <summary>
''' Holds parameter names and statements only, with no item constants for reading results, because
''' both of its statements write rather than read.
''' </summary>
Public NotInheritable Class sqlReport

#Region "Parameter"
    ''' <summary>
    ''' Each placeholder is '@' plus the name of the datHeader field of the same name, so fields and
    ''' placeholders can be paired by name.
    ''' </summary>
    Public Const prmHOST_NM As String = "@HOST_NM"              '' ホスト名
    Public Const prmPRT_ID As String = "@PRT_ID"                '' 印刷ID
    Public Const prmTITLE_NM As String = "@TITLE_NM"            '' タイトル名
    Public Const prmCOMMENT_TOP As String = "@COMMENT_TOP"      '' コメント（上部）
    Public Const prmCOMMENT_LEFT As String = "@COMMENT_LEFT"    '' コメント（左）
    Public Const prmCOMMENT_RIGHT As String = "@COMMENT_RIGHT"  '' コメント（右）
    Public Const prmCOMMENT1 As String = "@COMMENT1"            '' コメント１
    Public Const prmCOMMENT2 As String = "@COMMENT2"            '' コメント２
    ''' <summary>
    ''' DPM_NM is written ninth, between COMMENT2 and STR1, in both lists of sqlInsHeader.
    ''' </summary>
    Public Const prmDPM_NM As String = "@DPM_NM"                '' 項目名
    Public Const prmSTR1 As String = "@STR1"
    Public Const prmSTR2 As String = "@STR2"
    Public Const prmSTR3 As String = "@STR3"
    Public Const prmSTR4 As String = "@STR4"
    Public Const prmSTR5 As String = "@STR5"
    Public Const prmSTR6 As String = "@STR6"
    Public Const prmSTR7 As String = "@STR7"
    Public Const prmSTR8 As String = "@STR8"
    Public Const prmSTR9 As String = "@STR9"
    Public Const prmSTR10 As String = "@STR10"
    Public Const prmSTR11 As String = "@STR11"
    Public Const prmSTR12 As String = "@STR12"
    Public Const prmSTR13 As String = "@STR13"
    Public Const prmSTR14 As String = "@STR14"
    Public Const prmSTR15 As String = "@STR15"
    Public Const prmSTR16 As String = "@STR16"
    Public Const prmSTR17 As String = "@STR17"
    Public Const prmSTR18 As String = "@STR18"
    Public Const prmSTR19 As String = "@STR19"
    Public Const prmSTR20 As String = "@STR20"
    Public Const prmSTR21 As String = "@STR21"
    Public Const prmSTR22 As String = "@STR22"
    Public Const prmSTR23 As String = "@STR23"
    Public Const prmSTR24 As String = "@STR24"
    Public Const prmSTR25 As String = "@STR25"
    Public Const prmSTR26 As String = "@STR26"
    Public Const prmSTR27 As String = "@STR27"
    Public Const prmSTR28 As String = "@STR28"
    Public Const prmSTR29 As String = "@STR29"
    Public Const prmSTR30 As String = "@STR30"
    Public Const prmSTR31 As String = "@STR31"
    Public Const prmSTR32 As String = "@STR32"
    Public Const prmSTR33 As String = "@STR33"
    Public Const prmSTR34 As String = "@STR34"
    Public Const prmSTR35 As String = "@STR35"
    Public Const prmSTR36 As String = "@STR36"
    Public Const prmSTR37 As String = "@STR37"
    Public Const prmSTR38 As String = "@STR38"
    Public Const prmSTR39 As String = "@STR39"
    Public Const prmSTR40 As String = "@STR40"
    Public Const prmSTR41 As String = "@STR41"
    Public Const prmSTR42 As String = "@STR42"
    Public Const prmSTR43 As String = "@STR43"
    Public Const prmSTR44 As String = "@STR44"
    Public Const prmSTR45 As String = "@STR45"
    Public Const prmSTR46 As String = "@STR46"
    Public Const prmSTR47 As String = "@STR47"
    Public Const prmSTR48 As String = "@STR48"
    Public Const prmSTR49 As String = "@STR49"
    Public Const prmSTR50 As String = "@STR50"
    Public Const prmSTR51 As String = "@STR51"
    Public Const prmSTR52 As String = "@STR52"
    Public Const prmSTR53 As String = "@STR53"
    Public Const prmSTR54 As String = "@STR54"
    Public Const prmSTR55 As String = "@STR55"
    Public Const prmSTR56 As String = "@STR56"
    Public Const prmSTR57 As String = "@STR57"
    Public Const prmSTR58 As String = "@STR58"
    Public Const prmSTR59 As String = "@STR59"
    Public Const prmSTR60 As String = "@STR60"
    ''' <summary>
    ''' The last-update pair closes both the insert's column list and its VALUES list, at positions
    ''' 70 and 71.
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD" ''最終更新者
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"        ''最終更新年月日
#End Region

#Region "SQL文"

#Region "見出し"
    ''' <summary>
    ''' Deletes every row for the given HOST_NM and PRT_ID, whether that is zero rows or several; a
    ''' pair with no rows is not an error. Both placeholders must be supplied.
    ''' </summary>
    Public Const sqlDelHeader _
    = " DELETE FROM XTW_HEADER_WORK WHERE HOST_NM=@HOST_NM AND PRT_ID=@PRT_ID"
    ''' <summary>
    ''' Inserts one row with all 71 columns, matched to the VALUES list by position. A column added
    ''' to the table must be added in the same place to the column list, the VALUES list, the prm
    ''' constants and datHeader. Without a prior sqlDelHeader for the same pair, a second insert
    ''' either adds another row for that pair or fails, depending on the table's keys.
    ''' </summary>
    Public Const sqlInsHeader _
    = " INSERT INTO XTW_HEADER_WORK( " _
    & "HOST_NM, " _
    & "PRT_ID, " _
    & "TITLE_NM, " _
    & "COMMENT_TOP, " _
    & "COMMENT_LEFT, " _
    & "COMMENT_RIGHT, " _
    & "COMMENT1, " _
    & "COMMENT2, " _
    & "DPM_NM, " _
    & "STR1, " _
    & "STR2, " _
    & "STR3, " _
    & "STR4, " _
    & "STR5, " _
    & "STR6, " _
    & "STR7, " _
    & "STR8, " _
    & "STR9, " _
    & "STR10, " _
    & "STR11, " _
    & "STR12, " _
    & "STR13, " _
    & "STR14, " _
    & "STR15, " _
    & "STR16, " _
    & "STR17, " _
    & "STR18, " _
    & "STR19, " _
    & "STR20, " _
    & "STR21, " _
    & "STR22, " _
    & "STR23, " _
    & "STR24, " _
    & "STR25, " _
    & "STR26, " _
    & "STR27, " _
    & "STR28, " _
    & "STR29, " _
    & "STR30, " _
    & "STR31, " _
    & "STR32, " _
    & "STR33, " _
    & "STR34, " _
    & "STR35, " _
    & "STR36, " _
    & "STR37, " _
    & "STR38, " _
    & "STR39, " _
    & "STR40, " _
    & "STR41, " _
    & "STR42, " _
    & "STR43, " _
    & "STR44, " _
    & "STR45, " _
    & "STR46, " _
    & "STR47, " _
    & "STR48, " _
    & "STR49, " _
    & "STR50, " _
    & "STR51, " _
    & "STR52, " _
    & "STR53, " _
    & "STR54, " _
    & "STR55, " _
    & "STR56, " _
    & "STR57, " _
    & "STR58, " _
    & "STR59, " _
    & "STR60, " _
    & "LASTUPDUSER_CD, " _
    & "LASTUPD_DT " _
    & ") VALUES( " _
    & "@HOST_NM " _
    & ",@PRT_ID " _
    & ",@TITLE_NM " _
    & ",@COMMENT_TOP " _
    & ",@COMMENT_LEFT " _
    & ",@COMMENT_RIGHT " _
    & ",@COMMENT1 " _
    & ",@COMMENT2 " _
    & ",@DPM_NM " _
    & ",@STR1 " _
    & ",@STR2 " _
    & ",@STR3 " _
    & ",@STR4 " _
    & ",@STR5 " _
    & ",@STR6 " _
    & ",@STR7 " _
    & ",@STR8 " _
    & ",@STR9 " _
    & ",@STR10 " _
    & ",@STR11 " _
    & ",@STR12 " _
    & ",@STR13 " _
    & ",@STR14 " _
    & ",@STR15 " _
    & ",@STR16 " _
    & ",@STR17 " _
    & ",@STR18 " _
    & ",@STR19 " _
    & ",@STR20 " _
    & ",@STR21 " _
    & ",@STR22 " _
    & ",@STR23 " _
    & ",@STR24 " _
    & ",@STR25 " _
    & ",@STR26 " _
    & ",@STR27 " _
    & ",@STR28 " _
    & ",@STR29 " _
    & ",@STR30 " _
    & ",@STR31 " _
    & ",@STR32 " _
    & ",@STR33 " _
    & ",@STR34 " _
    & ",@STR35 " _
    & ",@STR36 " _
    & ",@STR37 " _
    & ",@STR38 " _
    & ",@STR39 " _
    & ",@STR40 " _
    & ",@STR41 " _
    & ",@STR42 " _
    & ",@STR43 " _
    & ",@STR44 " _
    & ",@STR45 " _
    & ",@STR46 " _
    & ",@STR47 " _
    & ",@STR48 " _
    & ",@STR49 " _
    & ",@STR50 " _
    & ",@STR51 " _
    & ",@STR52 " _
    & ",@STR53 " _
    & ",@STR54 " _
    & ",@STR55 " _
    & ",@STR56 " _
    & ",@STR57 " _
    & ",@STR58 " _
    & ",@STR59 " _
    & ",@STR60 " _
    & ",@LASTUPDUSER_CD " _
    & ",@LASTUPD_DT" _
    & ")"

#End Region

#End Region
End Class
