''' <summary>
''' Holds one row of LTM_LENDFREEITEM in memory. It has twelve public strings, a name and a short
''' name for each of two combo, two text and two check titles, named after the columns that
''' sqlLMS100F010 reads and updates.
''' </summary>
Public NotInheritable Class datLMS100F010_Rec
    Public LENDCMB1TITLE_NM As String
    Public LENDCMB1TITLE_RNM As String
    Public LENDCMB2TITLE_NM As String
    Public LENDCMB2TITLE_RNM As String
    Public LENDTEXT1TITLE_NM As String

    Public LENDTEXT1TITLE_RNM As String
    Public LENDTEXT2TITLE_NM As String
    Public LENDTEXT2TITLE_RNM As String
    Public LENDCHK1TITLE_NM As String
    Public LENDCHK1TITLE_RNM As String
    Public LENDCHK2TITLE_NM As String
    Public LENDCHK2TITLE_RNM As String


End Class
