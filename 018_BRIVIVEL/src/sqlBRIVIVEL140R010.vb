' Defines the column names, parameter names and two statements for the MTW_OPE_NM_SEARCH work
' table, whose rows carry operation-name fields tagged with a host name and a serial number. The
' delete removes every row for one HOST_NM at once, so clearing a host before inserting keeps its
' earlier rows from mixing with new ones. Each insert writes one row and needs all twenty-one
' parameters bound.
Option Strict On
Option Explicit On
Public NotInheritable Class sqlBRIVIVEL140R010
#Region "カラム"
    'MTW_OPE_NM_SEARCHのカラム
    Public Const itmHOST_NM As String = "HOST_NM"  '端末識別子
    ''' <summary>
    ''' Written alongside HOST_NM by the insert, but the delete filters on HOST_NM alone, so serial
    ''' numbers play no part in clearing a host's rows.
    ''' </summary>
    Public Const itmSERIAL_NO As String = "SERIAL_NO"  'シリアルナンバー
    Public Const itmMNG_DIV As String = "MNG_DIV"  '管理区分
    Public Const itmMNG_NO As String = "MNG_NO"  '管理番号
    Public Const itmOPE_KANJI As String = "OPE_KANJI"  '漢字名
    Public Const itmOPE_KNM As String = "OPE_KNM"  'かな名
    Public Const itmICD9CM1_CD As String = "ICD9CM1_CD"  '施術コード
    ''' <summary>
    ''' Only the group codes are stored here; the group names that the master query joins in have no
    ''' column in this work table.
    ''' </summary>
    Public Const itmL_GRP_CD As String = "L_GRP_CD"  '大分類
    Public Const itmM_GRP_CD As String = "M_GRP_CD"  '中分類
    Public Const itmSOCIETY_ENGLISH_NM As String = "SOCIETY_ENGLISH_NM"  'SOCIETY_ENGLISH_NM
    Public Const itmRECEIPT_CD As String = "RECEIPT_CD"  'レセプト電算処理システムコード
    Public Const itmK_CD As String = "K_CD"  'K_CD
    ''' <summary>
    ''' The five display flags are stored as five separate columns that match DSP_GRP1_FLG to
    ''' DSP_GRP5_FLG in the master query.
    ''' </summary>
    Public Const itmDSP_GRP1_FLG As String = "DSP_GRP1_FLG"  'キーワード1表示
    Public Const itmDSP_GRP2_FLG As String = "DSP_GRP2_FLG"  'キーワード2表示
    Public Const itmDSP_GRP3_FLG As String = "DSP_GRP3_FLG"  'キーワード3表示
    Public Const itmDSP_GRP4_FLG As String = "DSP_GRP4_FLG"  'キーワード4表示
    Public Const itmDSP_GRP5_FLG As String = "DSP_GRP5_FLG"  'キーワード5表示
    Public Const itmNONDSP_FLG As String = "NONDSP_FLG"  '非表示
    Public Const itmDIGS3_GRP_CD As String = "DIGS3_GRP_CD"  '実施部門コード
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"  '最終更新者コード
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"  '最終更新日

#End Region

#Region "パラメータ"
    ''' <summary>
    ''' Each parameter is its column constant with an @ prefix, and the insert lists all twenty-one
    ''' in the same order as its column list, so adding a column means adding it to both lists at
    ''' the same position.
    ''' </summary>
    Public Const prmHOST_NM As String = "@HOST_NM"  '端末識別子
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"  'シリアルナンバー
    Public Const prmMNG_DIV As String = "@MNG_DIV"  '管理区分
    Public Const prmMNG_NO As String = "@MNG_NO"  '管理番号
    Public Const prmOPE_KANJI As String = "@OPE_KANJI"  '漢字名
    Public Const prmOPE_KNM As String = "@OPE_KNM"  'かな名
    Public Const prmICD9CM1_CD As String = "@ICD9CM1_CD"  '施術コード
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"  '大分類
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"  '中分類
    Public Const prmSOCIETY_ENGLISH_NM As String = "@SOCIETY_ENGLISH_NM"  'SOCIETY_ENGLISH_NM
    Public Const prmRECEIPT_CD As String = "@RECEIPT_CD"  'レセプト電算処理システムコード
    Public Const prmK_CD As String = "@K_CD"  'K_CD
    Public Const prmDSP_GRP1_FLG As String = "@DSP_GRP1_FLG"  'キーワード1表示
    Public Const prmDSP_GRP2_FLG As String = "@DSP_GRP2_FLG"  'キーワード2表示
    Public Const prmDSP_GRP3_FLG As String = "@DSP_GRP3_FLG"  'キーワード3表示
    Public Const prmDSP_GRP4_FLG As String = "@DSP_GRP4_FLG"  'キーワード4表示
    Public Const prmDSP_GRP5_FLG As String = "@DSP_GRP5_FLG"  'キーワード5表示
    Public Const prmNONDSP_FLG As String = "@NONDSP_FLG"  '非表示
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"  '実施部門コード
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"  '最終更新者コード
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"  '最終更新日
#End Region

#Region "データ更新用"
    'MTW_OPE_NM_SEARCHの追加SQL文
    Public Const sqlIns_MTW_OPE_NM_SEARCH As String = _
     "INSERT INTO MTW_OPE_NM_SEARCH" & _
     "(HOST_NM,SERIAL_NO,MNG_DIV,MNG_NO,OPE_KANJI,OPE_KNM,ICD9CM1_CD,L_GRP_CD,M_GRP_CD,SOCIETY_ENGLISH_NM,RECEIPT_CD,K_CD,DSP_GRP1_FLG,DSP_GRP2_FLG,DSP_GRP3_FLG,DSP_GRP4_FLG,DSP_GRP5_FLG,NONDSP_FLG,DIGS3_GRP_CD,LASTUPDUSER_CD,LASTUPD_DT" & _
     " )VALUES(" & _
     "@HOST_NM,@SERIAL_NO,@MNG_DIV,@MNG_NO,@OPE_KANJI,@OPE_KNM,@ICD9CM1_CD,@L_GRP_CD,@M_GRP_CD,@SOCIETY_ENGLISH_NM,@RECEIPT_CD,@K_CD,@DSP_GRP1_FLG,@DSP_GRP2_FLG,@DSP_GRP3_FLG,@DSP_GRP4_FLG,@DSP_GRP5_FLG,@NONDSP_FLG,@DIGS3_GRP_CD,@LASTUPDUSER_CD,@LASTUPD_DT)"
    'MTW_OPE_NM_SEARCHの削除SQL文
    Public Const sqlDel_XTW_OPE_NE_WORK As String = "DELETE FROM MTW_OPE_NM_SEARCH WHERE HOST_NM=@HOST_NM"
#End Region

End Class
