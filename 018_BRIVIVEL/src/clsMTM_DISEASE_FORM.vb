''' <summary>
''' Reads one row of MTM_DISEASE_FORM for an MNG_DIV and MNG_NO pair and returns it as a
''' datMTM_DISEASE_FORM_OneRec. Each call opens its own clsDB from clsSysMst.ctlConfigData and
''' closes it when the Using block ends. The class keeps no state beyond the disposed flag.
''' </summary>
Public NotInheritable Class clsMTM_DISEASE_FORM
    Implements IDisposable

#Region " Dispose処理 "
    ' 重複する呼び出しを検出するには
    Protected disposed As Boolean = False

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
            End If
        End If
        Me.disposed = True
    End Sub

#Region " IDisposable Support "
    ' Visual Basic によって追加されたコードは、破棄可能なパターンを正しく実装するために必要です。
    Public Sub Dispose() Implements IDisposable.Dispose
        ' このコードを変更しないでください。クリーンアップ コードを上の Dispose(ByVal disposing As Boolean) に記述します。
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


#End Region

    ''' <summary>
    ''' Returns the first row execQuery puts in lst, or Nothing when the count is 0. The query has
    ''' no ORDER BY, so if the pair matched several forms, the database decides which one comes
    ''' first and is kept.
    ''' </summary>
    Public Function getMTM_DISEASE_FORMOneRec(ByVal MNG_DIV As String, ByVal MNG_NO As Integer) As datMTM_DISEASE_FORM_OneRec
        Dim ret As datMTM_DISEASE_FORM_OneRec = Nothing

        Dim lst As ArrayList
        Dim ret1 As Long
        Try
            lst = New ArrayList

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '=== SQL文の設定 ==========
                db.setSQL("SELECT FORM_CD, FORM_NM, FORM_ENGLISHNM, FORM_GRP_CD, MNG_DIV, MNG_NO  " & _
                         " FROM MTM_DISEASE_FORM " & _
                         " WHERE MNG_DIV =@MNG_DIV AND MNG_NO =@MNG_NO", False)
                db.setParam("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNG_NO", clsDB.Enum_dbType.dbInt)
                '=== パラメータ値の設定 ==========
                db.setVal("@MNG_DIV", MNG_DIV)
                ' Unlike the MNG_NO binding in clsMTM_DISEASE, this setVal call passes no third
                ' argument.
                db.setVal("@MNG_NO", MNG_NO)

                ret1 = db.execQuery(GetType(datMTM_DISEASE_FORM_OneRec), lst, True)

                If ret1 > 0 Then
                    ret = CType(lst(0), datMTM_DISEASE_FORM_OneRec)
                Else
                    ret = Nothing
                End If

            End Using
        Catch ex As Exception
            Throw
        Finally
            lst = Nothing
            ret1 = 0
        End Try

        Return ret

    End Function
End Class
