''' <summary>
''' Reads one stored search-result display record for a user: the LTT_RESULT_DSP row keyed by user
''' code and search number, with its start and end dates, three _NUM columns and two _FLG columns.
''' The search number is bound as an integer-typed parameter but passed as its decimal text.
''' execQuery fills the list with datLTT_RESULT_DSP objects and returns the row count. A positive
''' count returns the first object, and zero returns Nothing, so callers must check for Nothing.
''' Errors are rethrown unchanged, and the Using block disposes the connection on either return.
''' </summary>
Public Class clsLTT_RESULT_DSP

    '-------------------------------------------------------------------------------
    '   参照データ設定処理
    '-------------------------------------------------------------------------------
    Public Function getResultDsp(ByVal strUserID As String, _
                                  ByVal iSearch_No As Integer) As datLTT_RESULT_DSP

        Dim list As New ArrayList
        Dim cnt As Integer = 0
        Try
            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)
                db.setSQL("SELECT  START_DT, " & _
                                            " END_DT, " & _
                                            " PATIENT_NUM, " & _
                                            " MNGITEM_NUM, " & _
                                            " LEND_NUM, " & _
                                            " PATIENT_FLG, " & _
                                            " MNGITEM_FLG " & _
                                 " FROM LTT_RESULT_DSP" & _
                                 " WHERE USER_CD = @USER_CD " & _
                                 "  AND SEARCH_NO = @SEARCH_NO", False)

                db.setParam("@USER_CD", clsDB.Enum_dbType.dbNVarChar)
                db.setVal("@USER_CD", strUserID)
                db.setParam("@SEARCH_NO", clsDB.Enum_dbType.dbInt)
                db.setVal("@SEARCH_NO", CStr(iSearch_No))

                '-----------------------
                ' 取得実行
                '-----------------------
                cnt = db.execQuery(GetType(datLTT_RESULT_DSP), list, True)
                If cnt > 0 Then
                    Return DirectCast(list(0), datLTT_RESULT_DSP)
                Else
                    Return Nothing
                End If

            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
