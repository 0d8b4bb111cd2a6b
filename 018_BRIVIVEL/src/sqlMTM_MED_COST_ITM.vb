''' <summary>
''' 【(07)B以上】医療費内訳マスタ☆SQL☆
''' </summary>
''' <remarks>
''' ★Const(HDN,TXT,PRO)
''' confirmed「(16)開発」
''' </remarks>
Public Class sqlMTM_MED_COST_ITM

    ''' <summary>
    ''' [itm]医療費内訳コード
    ''' </summary>
    Public Const prmMED_COST_CD As String = "@MED_COST_CD"
    ''' <summary>
    ''' [itm]内訳名
    ''' </summary>
    Public Const prmMED_COST_NM As String = "@MED_COST_NM"
    ''' <summary>
    ''' [itm]総額計上フラグ
    ''' </summary>
    Public Const prmTOTAL_OBJECT_FLG As String = "@TOTAL_OBJECT_FLG"
    ''' <summary>
    ''' [itm]最終更新ユーザーコード
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"
    ''' <summary>
    ''' [itm]最終更新日
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    '■SQL発行用 itmArray
    ''' <summary>
    ''' [SQL]医療費内訳コード
    ''' </summary>
    Public Const itmMED_COST_CD As String = "MED_COST_CD"
    ''' <summary>
    ''' [SQL]内訳名
    ''' </summary>
    Public Const itmMED_COST_NM As String = "MED_COST_NM"
    ''' <summary>
    ''' [SQL]総額計上フラグ
    ''' </summary>
    Public Const itmTOTAL_OBJECT_FLG As String = "TOTAL_OBJECT_FLG"
    ''' <summary>
    ''' [SQL]最終更新ユーザーコード
    ''' </summary>
    Public Const itmLASTUPDUSER_CD As String = "LASTUPDUSER_CD"
    ''' <summary>
    ''' [SQL]最終更新日
    ''' </summary>
    Public Const itmLASTUPD_DT As String = "LASTUPD_DT"

    ''' <summary>
    ''' SQL1
    ''' </summary>
    Public Const sqlSelMedCostItm As String = _
       "SELECT " & _
       " MED_COST_CD, MED_COST_NM, TOTAL_OBJECT_FLG " & _
       "FROM MTM_MED_COST_ITM " & _
       "ORDER BY MED_COST_CD"

End Class
