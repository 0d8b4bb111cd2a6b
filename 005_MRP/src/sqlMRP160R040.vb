''' <summary>
''' Rebuilds a host's lending list in MTW_SEARCH_LEND: sqlDel clears that host's rows, and sqlIns
''' copies every LORRIRIA_LEND row whose BACK_DT is NULL. Each copied row must match a
''' MTW_SEARCH_LENDITM row for the same host on patient, history, CH number and LENDITEM_CD. Because
''' the join compares LENDITEM_CD, work rows whose lend item has not yet been set by an update of
''' sqlMRP160R000 bring nothing across. DSPORDER is renumbered from 1 in the order of the work
''' table's DSPORDER.
''' </summary>
Public NotInheritable Class sqlMRP160R040

    ''------------------------------------------------------------------------------
    ''  delete SQL (「MTW_SEARCH_LEND」を対象ホストのみDELETE)
    ''------------------------------------------------------------------------------
    Public Const sqlDel As String = _
        "DELETE FROM MTW_SEARCH_LEND WHERE HOST_NM = @HOST_NM"

    ''------------------------------------------------------------------------------
    ''  insert SQL(「MTW_SEARCH_LENDITM」の情報と一致する「LORRIRIA_LEND」の未返却情報をINSERT)
    ''------------------------------------------------------------------------------
    Public Const sqlIns As String = _
         "INSERT INTO MTW_SEARCH_LEND " & _
         "( HOST_NM,DSPORDER,PATIENT_NO,HSP_HISTORY_NO,CH_NO,LENDITEM_CD" & _
         ",LENDSERIAL_NO" & _
         ",SLIP_CD,LENDAIM_CD,LCT_CD,ISSUE_DT,EXPECTBACK_DT,URGEDBACK_DT" & _
         ",BACK_DT,BORROWER_DIV,BORROWER_CD,BORROWER_NM,TAKER_DIV,TAKER_CD" & _
         ",TAKER_NM,LASTUPDUSER_CD,LASTUPD_DT)" & _
         "SELECT w.HOST_NM,ROW_NUMBER() OVER(ORDER BY w.DSPORDER) AS DSPORDER,l.PATIENT_NO,l.HSP_HISTORY_NO,l.CH_NO,l.LENDITEM_CD" & _
         ",l.LENDSERIAL_NO" & _
         ",l.SLIP_CD,l.LENDAIM_CD,l.LCT_CD,l.ISSUE_DT,l.EXPECTBACK_DT,l.URGEDBACK_DT" & _
         ",l.BACK_DT,l.BORROWER_DIV,l.BORROWER_CD,l.BORROWER_NM,l.TAKER_DIV,l.TAKER_CD" & _
         ",l.TAKER_NM,@LASTUPDUSER_CD,@LASTUPD_DT " & _
         " FROM MTW_SEARCH_LENDITM AS w " & _
         " INNER JOIN LORRIRIA_LEND		 AS l	 ON w.PATIENT_NO		= l.PATIENT_NO" & _
         "									AND w.HSP_HISTORY_NO	= l.HSP_HISTORY_NO" & _
         "									AND w.CH_NO				= l.CH_NO" & _
         "									AND w.LENDITEM_CD		= l.LENDITEM_CD" & _
         " WHERE w.HOST_NM = @HOST_NM" & _
         "   AND l.BACK_DT IS NULL"

End Class
