' Holds the query that lists every job type's code, name and short name for a combo box, sorted by
' display order and then by code.
Option Strict Off
Option Explicit On
Public NotInheritable Class sqlXTM_STAFFOPK

    '= XTM_STAFFOPK 一覧表示（コンボボックス用） ==================================
    Public Const sqlSel_All4Cmb As String = "SELECT" & _
                                                                                                         " STAFFOPK_CD,STAFFOPK_NM,STAFFOPK_RNM" & _
                                                                                                  " FROM XTM_STAFFOPK" & _
                                                                                                  " ORDER BY DSPORDER,STAFFOPK_CD ASC"

End Class
