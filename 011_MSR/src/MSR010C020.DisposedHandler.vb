' On disposal, logs a debug entry through the hosting form, if any, then drops both view
' references.
Partial Public Class MSR010C020
    Inherits MSR000C020

#Region "tblcod"
#End Region
#Region "tblope"
#End Region
    Private Sub MSR010C020_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        ' Without a top-level control, logging is skipped.
        If Not (Me.TopLevelControl Is Nothing) Then
            ' CType throws InvalidCastException unless the hosting top-level control derives from
            ' TELREMEX.frmBase.
            CType(Me.TopLevelControl, TELREMEX.frmBase).log(TELREMEX.clsSysMst.logLevel.DBG, "MSR010C020_Disposed", "コントロール廃棄　START")
        End If
        Try

        Catch ex As Exception
            Throw
        Finally
            'View
            fBRIVIVEL010F010 = Nothing
            ' Finally clears these fields even when the Try block rethrows.
            fBRIVIVEL100F010 = Nothing

        End Try
    End Sub
End Class
