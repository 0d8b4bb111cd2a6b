''' <summary>
''' Holds SQL Server templates that set, move, clear or delete numbered ASST_ITM flags on
''' LORRIRIA_ASST1 rows that match this host's entries in MTW_SEARCH_WORK by patient, history and
''' chart number. Item numbers are put into the {0} and {1} slots by string formatting before a
''' statement runs. Flag values, the update stamp, the user and the host are passed as parameters.
''' The delete template takes a filter built from repeated field fragments. The chart-count update
''' then acts on the charts left without any ASST1 row.
''' </summary>
Public NotInheritable Class sqlMSR100F030

    ''' <summary>
    ''' Moves a check from item {1} to item {0} for rows where item {1} is on. For example,
    ''' formatting with 3 and 5 sets ASST_ITM3 on and ASST_ITM5 off wherever ASST_ITM5 was on. The
    ''' two numbers must differ, because SQL Server rejects an UPDATE that sets the same column
    ''' twice.
    ''' </summary>
    Public Const sqlUpdASST1_Move As String = " UPDATE i SET " _
                                            & " i.LASTUPD_DT                  = @LASTUPD_DT " _
                                            & ",i.LASTUPDUSER_CD              = @LASTUPDUSER_CD " _
                                            & ",i.ASST_ITM{0}                 = @CHK_ON " _
                                            & ",i.ASST_ITM{1}                 = @CHK_OFF " _
                                            & " FROM " _
                                            & "MTW_SEARCH_WORK AS w  " _
                                            & "    INNER JOIN LORRIRIA_ASST1 AS i " _
                                            & "        ON w.PATIENT_NO        = i.PATIENT_NO " _
                                            & "       AND w.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " _
                                            & "       AND w.CH_NO             = i.CH_NO " _
                                            & "WHERE " _
                                            & "w.HOST_NM                = @HOST_NM " _
                                            & "  AND i.ASST_ITM{1}            = @CHK_ON"
    ''' <summary>
    ''' Turns item {0} off only where it is currently on, so rows that are already off keep their
    ''' existing update stamp and user.
    ''' </summary>
    Public Const sqlUpdASST1_Clear As String = " UPDATE i SET " _
                                             & " i.LASTUPD_DT                  = @LASTUPD_DT " _
                                             & ",i.LASTUPDUSER_CD              = @LASTUPDUSER_CD " _
                                             & ",i.ASST_ITM{0}                 = @CHK_OFF " _
                                             & " FROM " _
                                             & "MTW_SEARCH_WORK AS w   " _
                                             & "    INNER JOIN LORRIRIA_ASST1 AS i   " _
                                             & "       ON w.PATIENT_NO       = i.PATIENT_NO  " _
                                             & "       AND w.HSP_HISTORY_NO   = i.HSP_HISTORY_NO  " _
                                             & "       AND w.CH_NO            = i.CH_NO " _
                                             & "WHERE " _
                                             & "w.HOST_NM                = @HOST_NM " _
                                             & "  AND i.ASST_ITM{0}            = @CHK_ON"

    ''' <summary>
    ''' The {0} slot takes zero or more sqlFldASST1_Clear fragments, each starting with AND, so they
    ''' can simply be concatenated. For example, fragments for items 1 and 2 delete only the rows
    ''' where both flags are off. An empty filter deletes every ASST1 row joined to this host's
    ''' search list. The tab characters are only whitespace inside the text.
    ''' </summary>
    Public Const sqlDelASST1_Clear As String = " DELETE i  " _
                                             & " FROM " _
                                             & "LORRIRIA_ASST1 AS i " _
                                             & "       INNER JOIN MTW_SEARCH_WORK AS w  " _
                                             & "         ON i.PATIENT_NO      =  w.PATIENT_NO" & vbTab & vbTab & " " _
                                             & "    AND i.HSP_HISTORY_NO  =  w.HSP_HISTORY_NO" & vbTab & vbTab & " " _
                                             & "    AND i.CH_NO           =  w.CH_NO " _
                                             & " WHERE " _
                                             & "w.HOST_NM               = @HOST_NM " _
                                             & " {0}"
    ''' <summary>
    ''' Formatted with one item number and appended to the delete filter. The leading AND lets
    ''' several fragments follow one another after the host condition.
    ''' </summary>
    Public Const sqlFldASST1_Clear As String = "    AND i.ASST_ITM{0}           = @CHK_OFF"
    ''' <summary>
    ''' The LEFT JOIN with a null patient number picks chart records in this host's search list that
    ''' have no LORRIRIA_ASST1 row, including rows deleted before this runs.
    ''' </summary>
    Public Const sqlUpdCH_Zero As String = " UPDATE c SET " _
                                         & " c.ASST_ITM1_COUNT             =@ITEM_CNT " _
                                         & ",c.LASTUPD_DT                  = @LASTUPD_DT " _
                                         & ",c.LASTUPDUSER_CD              = @LASTUPDUSER_CD " _
                                         & " FROM " _
                                         & "MTW_SEARCH_WORK AS w  " _
                                         & "    LEFT JOIN LORRIRIA_ASST1 AS i " _
                                         & "        ON w.PATIENT_NO        = i.PATIENT_NO " _
                                         & "       AND w.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " _
                                         & "       AND w.CH_NO             = i.CH_NO " _
                                         & "    INNER JOIN LORRIRIA_CH AS c " _
                                         & "        ON w.PATIENT_NO        = c.PATIENT_NO " _
                                         & "       AND w.HSP_HISTORY_NO    = c.HSP_HISTORY_NO " _
                                         & "       AND w.CH_NO             = c.CH_NO " _
                                         & "WHERE " _
                                         & "w.HOST_NM                = @HOST_NM " _
                                         & "  AND i.PATIENT_NO             Is Null"

    ''' <summary>
    ''' These names must match the placeholders in the templates above exactly, because the caller
    ''' binds the values by name.
    ''' </summary>
    Public Const prmCHK_ON As String = "@CHK_ON"
    Public Const prmCHK_OFF As String = "@CHK_OFF"
    ''' <summary>
    ''' Used only by the chart-count update, which writes the supplied value into ASST_ITM1_COUNT.
    ''' </summary>
    Public Const prmITEM_CNT As String = "@ITEM_CNT"

    ''' <summary>
    ''' Sets item {0} on only where it is currently off, leaving rows that are already checked
    ''' untouched.
    ''' </summary>
    Public Const sqlUpdASST1_Check As String = " UPDATE i SET " _
                                             & " i.LASTUPD_DT                  = @LASTUPD_DT " _
                                             & ",i.LASTUPDUSER_CD              = @LASTUPDUSER_CD " _
                                             & ",i.ASST_ITM{0}                 = @CHK_ON " _
                                             & " FROM " _
                                             & "MTW_SEARCH_WORK AS w  " _
                                             & "    INNER JOIN LORRIRIA_ASST1 AS i " _
                                             & "        ON w.PATIENT_NO        = i.PATIENT_NO " _
                                             & "       AND w.HSP_HISTORY_NO    = i.HSP_HISTORY_NO " _
                                             & "       AND w.CH_NO             = i.CH_NO " _
                                             & "WHERE " _
                                             & "w.HOST_NM                = @HOST_NM " _
                                             & "  AND i.ASST_ITM{0}            = @CHK_OFF"
End Class
