''' <summary>
''' Holds two queries on the staff-division table: one returns every division's code and names for a
''' combo box, and the other returns only divisions whose NONDSP_FLG is 0.
''' </summary>
Public NotInheritable Class sqlXTM_STAFFDIV

    Public Const sqlSel_All4Cmb As String = "SELECT" & _
                                                                                                           " STAFFDIV_CD,STAFFDIV_NM,STAFFDIV_RNM" & _
                                                                                     " FROM XTM_STAFFDIV" & _
                                                                                    " ORDER BY DSPORDER,STAFFDIV_CD ASC"


    ''' <summary>
    ''' This query also returns NONDSP_FLG and DSPORDER. Both queries sort by DSPORDER and then by
    ''' STAFFDIV_CD, so divisions with the same display order still come back in a fixed order.
    ''' </summary>
    Public Const sqlSelAllDsp As String = "SELECT" & _
                                        " STAFFDIV_CD,STAFFDIV_NM,STAFFDIV_RNM,NONDSP_FLG,DSPORDER" & _
                                " FROM XTM_STAFFDIV" & _
                                " WHERE" & _
                                        " NONDSP_FLG = 0" & _
                                " ORDER BY DSPORDER,STAFFDIV_CD"

End Class
