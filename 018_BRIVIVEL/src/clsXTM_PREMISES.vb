' Reads one row of the XTM_PREMISES master for a screen code, a discriminator number and the
' logged-in user, keeping only rows whose SELECT_FLG is 1. The single method builds a
' parameterized query through clsDB, maps the rows into datPremises_OneRec objects and returns the
' first one. The user code is filled in from the current login, so the caller never supplies it.
Option Strict On
Option Explicit On
Imports TELREMEX
Imports XCM.clsCommon

Public Class clsXTM_PREMISES
    '----------------------------------------------------------------------
    '頭書マスタアクセスクラス(Master Access Class)
    '----------------------------------------------------------------------

    'テーブル項目定数
    'SELECT_FLG
    Private Const SELECT_FLG_TRUE As Integer = 1


    '--------------------------------------------------------------------
    '頭書マスタデータ一件取得（データクラス）
    '--------------------------------------------------------------------
    ''' <summary>
    ''' 頭書マスタデータ一件取得（データクラス）
    ''' </summary>
    ''' <param name="pName"></param> 
    ''' <param name="pSikibetuNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function getPremises_OneRec_DataClass(ByVal pName As String, ByVal pSikibetuNo As Integer) As datPremises_OneRec

        'ログ出力
        Call clsSysMst.logEx(clsSysMst.logLevel.DBG, "BRIVIVEL", Me.GetType.Name, "getPremises_OneRec_DataClass", "共通", "頭書マスタアクセスクラス", "頭書マスタデータ取得（データクラス） START")

        Dim alPremises As ArrayList = Nothing

        Try
            alPremises = New ArrayList
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)

                Call cliDB.setSQL(" SELECT SCREEN_CD,SCREEN_DISCRIMI_NO,USER_CD," & _
                                   "TITLE_NO,TITLE_NM," & _
                                    " COMMENT_TOP,COMMENT_LEFT,COMMENT_RIGHT,COMMENT1,COMMENT2,SELECT_FLG," & _
                                   " LASTUPDUSER_CD,LASTUPD_DT" & _
                                  " FROM XTM_PREMISES" & _
                                  " WHERE SCREEN_CD=@SCREEN_CD" & _
                                    " AND SCREEN_DISCRIMI_NO=@SCREEN_DISCRIMI_NO" & _
                                    " AND USER_CD=@USER_CD" & _
                                    " AND SELECT_FLG=@SELECT_FLG", False)
                Call cliDB.setParam("@SCREEN_CD", clsDB.Enum_dbType.dbNVarChar)
                Call cliDB.setParam("@SCREEN_DISCRIMI_NO", clsDB.Enum_dbType.dbInt)
                Call cliDB.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                Call cliDB.setParam("@SELECT_FLG", clsDB.Enum_dbType.dbInt)

                Call cliDB.setVal("@SCREEN_CD", pName)
                Call cliDB.setVal("@SCREEN_DISCRIMI_NO", pSikibetuNo, False)
                ' The user code comes from clsSysMst.getLoginId, so the same screen code and
                ' number give different rows for different logged-in users.
                Call cliDB.setVal("@USER_CD", clsSysMst.getLoginId())
                Call cliDB.setVal("@SELECT_FLG", SELECT_FLG_TRUE)

                Call cliDB.execQuery(GetType(datPremises_OneRec), alPremises, True)

                ' Only the first mapped row is returned and any further matches are dropped. An
                ' empty result gives Nothing rather than an exception.
                If (alPremises IsNot Nothing AndAlso alPremises.Count > 0) Then
                    Return DirectCast(alPremises.Item(0), datPremises_OneRec)
                Else
                    Return Nothing
                End If
            End Using
        Catch ex As Exception
            Throw
        Finally
            ' Finally runs after the return value has been taken, and clearing the list removes
            ' only the list's references, so the returned record stays usable.
            If alPremises IsNot Nothing Then
                Call alPremises.Clear()
            End If
            alPremises = Nothing

        End Try
    End Function

End Class
