' Holds the key parameters and the query that reads one disease-master row, plus the list of
' display items. The row query LEFT JOINs eight lookup tables so each group code comes back with
' its name. A code missing from its lookup gives a null name rather than dropping the disease.
' Both prmMNG_DIV and prmMNG_NO must be bound, and binding either to DBNull.Value returns no row,
' because = never holds against NULL.
Option Strict On
Option Explicit On

Public NotInheritable Class sqlBRIVIVEL110F020
#Region "String定数定義"

    '指定行を取得するSQLのパラメタ
    Public Const prmMNG_DIV As String = "@MNG_DIV"
    ''' <summary>
    ''' The WHERE clause names both placeholders, so this parameter is always supplied together with
    ''' prmMNG_DIV.
    ''' </summary>
    Public Const prmMNG_NO As String = "@MNG_NO"

#End Region

#Region "SQL定数定義"

    '病名マスタを検索するＳＱＬ文定数
    Public Const sqlMTM_DISEASE = _
    "SELECT D.MNG_DIV, D.MNG_NO, D.ICD10_CD, D.DISEASE_NM, D.DISEASE_KNM, " & _
    "D.L_GRP_CD, D.M_GRP_CD, " & _
    " D.S_GRP_CD, D.GRP300_CD, D.A_GRP_CD, D.B_GRP_CD, D.C_GRP_CD, D.DEATH_GRP_CD, " & _
    "D.ICD10_PLURAL_GRP_CD, " & _
    " D.ADOPTION_DIV, D.DISEASE_EXCHANGE_CD, D.ICD10_ACCURACY, D.PLURAL_ICD_CANDIDATE, D.RECEIPT_CD, " & _
    " D.RECEIPT_SPT_NM, D.RECEIPT_SPT_ACCURACY, D.SINGLE_UNUSE_DIV, D.EXCLUDE_INSURANCE_DIV, D.NONDSP_FLG, " & _
    " D.DSP_GRP1_FLG, D.DSP_GRP2_FLG, D.DSP_GRP3_FLG, D.DSP_GRP4_FLG, D.DSP_GRP5_FLG, D.ABBREVIATION, D.HSP_DISEASE_CD, " & _
    " D.UPDATE_DT, D.CHANGE_HISTORY_NO, D.DESTINATION_DISEASE_MNG_NO, " & _
    " L.L_GRP_NM, M.M_GRP_NM, S.S_GRP_NM, G.GRP300_NM, A.A_GRP_NM, B.B_GRP_NM, C.C_GRP_NM, DE.DEATH_GRP_NM " & _
    " FROM ((((((((MTM_DISEASE D LEFT JOIN MTM_DISEASE_L_GRP L ON D.L_GRP_CD=L.L_GRP_CD ) " & _
    "LEFT JOIN MTM_DISEASE_M_GRP M ON D.M_GRP_CD=M.M_GRP_CD ) " & _
    "LEFT JOIN MTM_DISEASE_S_GRP S ON D.S_GRP_CD=S.S_GRP_CD ) " & _
    "LEFT JOIN MTM_DISEASE_300GRP G ON D.GRP300_CD=G.GRP300_CD ) " & _
    "LEFT JOIN MTM_DISEASE_A_GRP A ON D.A_GRP_CD=A.A_GRP_CD ) " & _
    "LEFT JOIN MTM_DISEASE_B_GRP B ON D.B_GRP_CD=B.B_GRP_CD ) " & _
    "LEFT JOIN MTM_DISEASE_C_GRP C ON D.C_GRP_CD=C.C_GRP_CD ) " & _
    "LEFT JOIN MTM_DEATH_GRP DE ON D.DEATH_GRP_CD=DE.DEATH_GRP_CD ) " & _
    "WHERE MNG_DIV =@MNG_DIV AND MNG_NO =@MNG_NO"


    ''' <summary>
    ''' Same query as sqlBRIVIVEL110F010.sqlMTM_DISEASE_DIV_DSP_ITM apart from whitespace.
    ''' </summary>
    Public Const sqlMTM_DISEASE_DIV_DSP_ITM = _
    " SELECT ITEM_CD, ITEM_NM FROM MTM_DISEASE_DIV_DSP_ITM ORDER BY ITEM_CD"

#End Region
End Class
