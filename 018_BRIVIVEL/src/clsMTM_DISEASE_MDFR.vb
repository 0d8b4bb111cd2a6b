''' <summary>
''' Reads one row of MTM_DISEASE_MDFR for an MNG_DIV and MNG_NO pair into a
''' datMTM_DISEASE_MDFR_OneRec. Each call opens its own clsDB from clsSysMst.ctlConfigData and
''' closes it through Using; the class holds only the disposed flag.
''' </summary>
Public NotInheritable Class clsMTM_DISEASE_MDFR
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
    ''' Returns the first mapped row, or Nothing when none matches. The query has no ORDER BY, so if
    ''' several rows share the pair, the database chooses their order and only the first is kept.
    ''' </summary>
    Public Function getMTM_DISEASE_MDFR_OneRec(ByVal MNG_DIV As String, ByVal MNG_NO As Integer) As datMTM_DISEASE_MDFR_OneRec
        Dim ret As datMTM_DISEASE_MDFR_OneRec = Nothing

        Dim lst As ArrayList
        Dim ret1 As Long
        Try
            lst = New ArrayList

            Using db As New TELREMEX.clsDB(TELREMEX.clsSysMst.ctlConfigData, False)

                '=== SQL文の設定 ==========
                db.setSQL("SELECT MDFR_CD, MDFR_NM, MDFR_KNM, MNG_DIV, MNG_NO, CONNECT_POSITION_DIV," & _
                   " MDFR_DIV,  EXCLUSIVE_GRP_CD, RECEIPT_MDFR_CD, NONDSP_FLG," & _
                    "DSP_GRP1_FLG, DSP_GRP2_FLG, DSP_GRP3_FLG, LASTUPDUSER_CD, LASTUPD_DT " & _
                    " FROM MTM_DISEASE_MDFR " & _
                    " WHERE MNG_DIV =@MNG_DIV AND MNG_NO =@MNG_NO", False)
                db.setParam("@MNG_DIV", clsDB.Enum_dbType.dbNVarChar)
                db.setParam("@MNG_NO", clsDB.Enum_dbType.dbInt)
                '=== パラメータ値の設定 ==========
                db.setVal("@MNG_DIV", MNG_DIV)
                db.setVal("@MNG_NO", MNG_NO)

                ' execQuery adds one datMTM_DISEASE_MDFR_OneRec per result row to lst and returns
                ' the count tested next.
                ret1 = db.execQuery(GetType(datMTM_DISEASE_MDFR_OneRec), lst, True)

                If ret1 > 0 Then
                    ret = CType(lst(0), datMTM_DISEASE_MDFR_OneRec)
                Else
                    ret = Nothing
                End If

            End Using
        Catch ex As Exception
            ' Rethrows the same exception after Using has released the connection; Finally still
            ' runs as the exception leaves.
            Throw
        Finally
            lst = Nothing
            ret1 = 0
        End Try

        Return ret

    End Function
End Class
