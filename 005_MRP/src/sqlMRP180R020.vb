Public NotInheritable Class sqlMRP180R020
    Public Const prmINSPECT_CD As String = "@INSPECT_CD"

    Public Const itmINSPECT_CD As String = "INSPECT_CD"

    ''' <summary>
    ''' Clears only this host's rows and should run before new inserts, so stale results are not
    ''' left behind.
    ''' </summary>
    Public Const sqlDel As String = _
     "DELETE FROM MTW_SEARCH_INSPECT WHERE HOST_NM=@HOST_NM"


    ''' <summary>
    ''' {0} must be filled with itmINSPECT so the select list lines up with INSPECT_1, INSPECT_2,
    ''' INSPECT_3 and DOCTOR_CD. Stays with no LORRIRIA_INSPECT row are not inserted.
    ''' </summary>
    Public Const sqlInsInspect As String = "" _
        & "INSERT INTO MTW_SEARCH_INSPECT (" _
        & " HOST_NM" _
        & ",PATIENT_NO" _
        & ",HSP_HISTORY_NO" _
        & ",CH_NO" _
        & ",INSPECT_CD" _
        & ",INSPECT_1" _
        & ",INSPECT_2" _
        & ",INSPECT_3" _
        & ",DOCTOR_CD" _
        & ",LASTUPDUSER_CD" _
        & ",LASTUPD_DT" _
        & ") SELECT @HOST_NM" _
        & ",w.PATIENT_NO" _
        & ",w.HSP_HISTORY_NO" _
        & ",w.CH_NO" _
        & ",@INSPECT_CD{0}" _
        & ",@LASTUPDUSER_CD" _
        & ",@LASTUPD_DT" _
        & " FROM MTW_SEARCH_INSPECT_ITEM AS w" _
        & "		INNER JOIN LORRIRIA_INSPECT i ON w.PATIENT_NO      = i.PATIENT_NO			" _
        & "                    AND w.HSP_HISTORY_NO  = i.HSP_HISTORY_NO " _
        & "                            AND w.CH_NO           = i.CH_NO" _
        & " WHERE w.HOST_NM=@HOST_NM"


    Public Const itmINSPECT As String = ",i.INSPECT{0}_1, i.INSPECT{0}_2, i.INSPECT{0}_3, i.DOCTOR{0}_CD"

    ''' <summary>
    ''' Rows whose ITEM_NM is empty or NULL are dropped, because NULL &lt;&gt; '' is not true in
    ''' SQL.
    ''' </summary>
    Public Const sqlSel_InspectMst As String = " SELECT " _
                & " INSPECT_CD " _
                & ",ITEM_NM " _
                & ",DOCTOR_NM" _
                & " FROM MTM_INSPECT" _
                & " WHERE ITEM_NM <> ''"

End Class
