''' <summary>
''' 【(07)B以上】医療費内訳マスタ☆Data Classs☆
''' </summary>
''' <remarks>
''' MTM_MED_COST_ITM
''' </remarks>
Public NotInheritable Class datMTM_MED_COST_ITM

    ''' <summary>
    ''' 医療費内訳コード
    ''' </summary>
    Public MED_COST_CD As String = Nothing
    ''' <summary>
    ''' 内訳名
    ''' </summary>
    Public MED_COST_NM As String = Nothing
    ''' <summary>
    ''' 総額計上フラグ
    ''' </summary>
    Public TOTAL_OBJECT_FLG As Integer = Nothing

End Class
