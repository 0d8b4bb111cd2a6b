''' <summary>
''' Reads the MTM_OTHER_DEPT master: datMTM_OTHER_DEPT_INFO holds one code and one name, and
''' sqlMstOtherDept returns every row's code and name ordered by OTHER_DEPT_CD.
''' </summary>
Public NotInheritable Class datMTM_OTHER_DEPT_INFO
    Public OTHER_DEPT_CD As String = Nothing
    Public OTHER_DEPT_NM As String = Nothing
End Class

Public NotInheritable Class sqlMTM_OTHER_DEPT

#Region "Parameter"
    Public Const prmOTHER_DEPT_CD As String = "@OTHER_DEPT_CD"              ' 他部所コード
    Public Const prmOTHER_DEPT_NM As String = "@OTHER_DEPT_NM"              ' 他部所名称
#End Region

#Region "Item"
    ''' <summary>
    ''' The item names match the two columns sqlMstOtherDept selects, in the same order as the
    ''' datMTM_OTHER_DEPT_INFO fields.
    ''' </summary>
    Public Const itmOTHER_DEPT_CD As String = "OTHER_DEPT_CD"               ''他部所コード
    Public Const itmOTHER_DEPT_NM As String = "OTHER_DEPT_NM"               ''他部所名称
#End Region

#Region "SQL文"
    ' 部所名称リスト
    Public Const sqlMstOtherDept _
      = " SELECT OTHER_DEPT_CD, OTHER_DEPT_NM FROM MTM_OTHER_DEPT " _
      & "ORDER BY OTHER_DEPT_CD "

#End Region

End Class
