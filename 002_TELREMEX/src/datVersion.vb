''' <summary>
''' Holds the four version numbers and remarks read from XTM_VERSION; the numbers stay zero until
''' filled from the query below.
''' </summary>
Public NotInheritable Class datVersion
    Public MEG_VER As Integer = 0
    Public MIN_VER As Integer = 0
    Public BLD_VER As Integer = 0
    Public REV_VER As Integer = 0
    Public REMARKS As String = Nothing
End Class
''' <summary>
''' ＤＢクラス
''' </summary>
Public NotInheritable Class sqlVersion
    Public Const itmMEG_VER As String = "MEG_VER"
    Public Const itmMIN_VER As String = "MIN_VER"
    Public Const itmBLD_VER As String = "BLD_VER"
    Public Const itmREV_VER As String = "REV_VER"
    Public Const itmREMARKS As String = "REMARKS"
    ''' <summary>
    ''' Fetches only the row with ID '1'; REV_VER comes before BLD_VER in this column list, unlike
    ''' the field order above, so values are matched by the itm names.
    ''' </summary>
    Public Const sqlSelVersion As String = "SELECT ID,MEG_VER,MIN_VER,REV_VER,BLD_VER,REMARKS FROM XTM_VERSION WHERE ID='1'"
End Class
