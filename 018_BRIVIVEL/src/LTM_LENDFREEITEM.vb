' Holds one row of lending free-item title settings and the SQL that reads it.
' datLTM_LENDFREEITEMOneRec carries a name and a short name for each of two choice lists, two free
' texts and two check boxes, plus the last-update user and time. sqlLTM_LENDFREEITEM supplies the
' column-name keys for the twelve titles and two SELECT statements over LTM_LENDFREEITEM. Neither
' query has a WHERE clause, so both read the table as a whole.
Option Strict Off
Option Explicit On

''' <summary>
''' Every String field starts as Nothing rather than an empty string, so a title that was never
''' filled stays Nothing for the caller to test.
''' </summary>
Public NotInheritable Class datLTM_LENDFREEITEMOneRec

    Public LENDCMB1TITLE_NM As String = Nothing                              '管理項目選択肢項目名１_内容
    Public LENDCMB1TITLE_RNM As String = Nothing                              '管理項目選択肢項目名１_略称
    Public LENDCMB2TITLE_NM As String = Nothing                              '管理項目選択肢項目名２_内容
    Public LENDCMB2TITLE_RNM As String = Nothing                              '管理項目選択肢項目名２_略称
    Public LENDTEXT1TITLE_NM As String = Nothing                              '管理項目フリーテキスト１_内容
    Public LENDTEXT1TITLE_RNM As String = Nothing                              '管理項目フリーテキスト１_略称
    Public LENDTEXT2TITLE_NM As String = Nothing                              '管理項目フリーテキスト２_内容
    Public LENDTEXT2TITLE_RNM As String = Nothing                              '管理項目フリーテキスト２_略称
    Public LENDCHK1TITLE_NM As String = Nothing                              '管理項目チェックボックス1_項目名_内容 
    Public LENDCHK1TITLE_RNM As String = Nothing                              '管理項目チェックボックス1_項目名_略称 
    Public LENDCHK2TITLE_NM As String = Nothing                              '管理項目チェックボックス2_項目名_内容 
    Public LENDCHK2TITLE_RNM As String = Nothing                              '管理項目チェックボックス2_項目名_略称 
    Public LASTUPDUSER_CD As String = Nothing                              'ユーザーID
    ''' <summary>
    ''' A Date field set to Nothing holds the Date default of 0001-01-01 00:00:00, not a null, so
    ''' "not yet read" cannot be told apart from that value.
    ''' </summary>
    Public LASTUPD_DT As Date = Nothing                                     '更新日時
End Class
''' <summary>
''' Has no key for LASTUPDUSER_CD or LASTUPD_DT, so those two columns are read by their literal
''' names.
''' </summary>
Public NotInheritable Class sqlLTM_LENDFREEITEM
    '返信用PARAM項目
    Public Const itmLENDCMB1TITLE_NM As String = "LENDCMB1TITLE_NM"               '管理項目選択肢項目名１_内容
    Public Const itmLENDCMB1TITLE_RNM As String = "LENDCMB1TITLE_RNM"               '管理項目選択肢項目名１_略称
    Public Const itmLENDCMB2TITLE_NM As String = "LENDCMB2TITLE_NM"               '管理項目選択肢項目名２_内容
    Public Const itmLENDCMB2TITLE_RNM As String = "LENDCMB2TITLE_RNM"               '管理項目選択肢項目名２_略称
    Public Const itmLENDTEXT1TITLE_NM As String = "LENDTEXT1TITLE_NM"               '管理項目フリーテキスト１_内容
    Public Const itmLENDTEXT1TITLE_RNM As String = "LENDTEXT1TITLE_RNM"               '管理項目フリーテキスト１_略称
    Public Const itmLENDTEXT2TITLE_NM As String = "LENDTEXT2TITLE_NM"               '管理項目フリーテキスト２_内容
    Public Const itmLENDTEXT2TITLE_RNM As String = "LENDTEXT2TITLE_RNM"               '管理項目フリーテキスト２_略称
    Public Const itmLENDCHK1TITLE_NM As String = "LENDCHK1TITLE_NM"               '管理項目チェックボックス1_項目名_内容
    Public Const itmLENDCHK1TITLE_RNM As String = "LENDCHK1TITLE_RNM"               '管理項目チェックボックス1_項目名_略称
    Public Const itmLENDCHK2TITLE_NM As String = "LENDCHK2TITLE_NM"               '管理項目チェックボックス2_項目名_内容
    Public Const itmLENDCHK2TITLE_RNM As String = "LENDCHK2TITLE_RNM"               '管理項目チェックボックス2_項目名_略称 

    ''' <summary>
    ''' TOP 1 with no WHERE or ORDER BY returns at most one row, whichever the server yields first;
    ''' an empty table returns no row at all.
    ''' </summary>
    Public Const sqlLendFreeItem_OneRec As String = _
    "SELECT  " & _
    "TOP 1  " & _
    "LENDCMB1TITLE_NM,  " & _
    "LENDCMB1TITLE_RNM,  " & _
    "LENDCMB2TITLE_NM,  " & _
    "LENDCMB2TITLE_RNM,  " & _
    "LENDTEXT1TITLE_NM,  " & _
    "LENDTEXT1TITLE_RNM,  " & _
    "LENDTEXT2TITLE_NM,  " & _
    "LENDTEXT2TITLE_RNM,  " & _
    "LENDCHK1TITLE_NM,  " & _
    "LENDCHK1TITLE_RNM,  " & _
    "LENDCHK2TITLE_NM,  " & _
    "LENDCHK2TITLE_RNM,  " & _
    "LASTUPDUSER_CD,  " & _
    "LASTUPD_DT  " & _
    "FROM LTM_LENDFREEITEM "

    ''' <summary>
    ''' Unlike sqlLendFreeItem_OneRec, this returns every row of the table and leaves out
    ''' LASTUPD_DT, so a reader of its result gets no update time.
    ''' </summary>
    Public Const sqlSel As String = _
    "SELECT LENDCMB1TITLE_NM, LENDCMB1TITLE_RNM, LENDCMB2TITLE_NM, LENDCMB2TITLE_RNM, LENDTEXT1TITLE_NM, " & _
     " LENDTEXT1TITLE_RNM, LENDTEXT2TITLE_NM, LENDTEXT2TITLE_RNM, LENDCHK1TITLE_NM, LENDCHK1TITLE_RNM, " & _
     " LENDCHK2TITLE_NM, LENDCHK2TITLE_RNM, LASTUPDUSER_CD " & _
         "FROM LTM_LENDFREEITEM"
End Class
