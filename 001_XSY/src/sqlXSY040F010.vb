''' <summary>
''' SQLXSY040F010
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlXSY040F010

    ''' <summary>
    ''' Selects the XTM_USER row in sqlUpdPassUpd. A code with no matching row updates nothing and
    ''' raises no error.
    ''' </summary>
    Public Const prmUSER_CD As String = "@USER_CD"                        'ユーザーCD
    Public Const prmPASSWORD As String = "@PASSWORD"                      'パスワード
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"          '最終更新者 
    ''' <summary>
    ''' Bound once but written to both LASTPASSWDUPD_DT and LASTUPD_DT, so the two stay equal after
    ''' each password change.
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"                  '最終更新日時

#Region "UPDATE XTM_USER"
    ''' <summary>UPDATE XTM_USER</summary>
    Public Const sqlUpdPassUpd As String _
               = "UPDATE XTM_USER SET" _
               & " PASSWORD=@PASSWORD" _
               & ",LASTPASSWDUPD_DT=@LASTUPD_DT" _
               & ",LASTUPDUSER_CD=@LASTUPDUSER_CD" _
               & ",LASTUPD_DT=@LASTUPD_DT" _
               & " WHERE USER_CD=@USER_CD"


#End Region
End Class
