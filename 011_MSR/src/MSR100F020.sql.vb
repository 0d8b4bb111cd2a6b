''' <summary>
''' Holds the SQL that counts the rows in MTM_ASST1_ITM whose ITEM_NM is not empty, along with the
''' name of the column that returns that count.
''' </summary>
Public NotInheritable Class sqlMSR100F020
    Public Const sqlCount_Asst1 As String = " SELECT " _
                                          & " COUNT(ITEM_NM) AS ITEM_CNT " _
                                          & " FROM " _
                                          & "MTM_ASST1_ITM " _
                                          & "WHERE " _
                                          & "ITEM_NM<> ''"

    Public Const itmCount As String = "ITEM_CNT"
End Class
